/*
 * Provides two WinForms pieces of a spreadsheet sort dialog: a row control that edits one sort
 * condition, and a small form for case sensitivity and sort orientation. SortCriteriaRow binds its
 * combo boxes to lists from the shared SortDialogViewModel and to one SortConditionWrapper.
 * Selection changes are pushed into the wrapper, and the wrapper's PropertyChanged events refresh
 * the label, the visible criteria control and the direction combo. Entering or clicking a row
 * writes its Index to the view model's ActiveRowIndex. SortOptionsDialog fills its controls from
 * the view model when first shown and writes them back only when OK is clicked.
 */
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using SortDialogViewModel = Infragistics.Controls.Grids.Dialogs.SortDialogViewModel;
using SortConditionWrapper = Infragistics.Controls.Grids.Dialogs.SortConditionWrapper;
using SpreadsheetSortDialogConditionType = Infragistics.Controls.Grids.Core.Dialogs.SpreadsheetSortDialogConditionType;
using SortDirectionWithCustomListOptions = Infragistics.Controls.Grids.Core.Dialogs.SortDirectionWithCustomListOptions;
using WorksheetSortType = Infragistics.Documents.Excel.WorksheetSortType;

namespace Infragistics.Win.UltraWinSpreadsheet.Dialogs
{
	// The control library also names a PropertyChangedEventArgs; these dialogs use the framework one.
	using PropertyChangedEventArgs = System.ComponentModel.PropertyChangedEventArgs;

    /// <summary>
    /// Lays out one sort level in three cells: the column picker (25%), the sort type (25%) and a
    /// criteria panel (50%). The criteria panel holds both the direction combo and the color
    /// criteria control, and only one of them is shown at a time.
    /// </summary>
    internal class SortCriteriaRow : UserControl
    {
        private UltraSpreadsheet spreadsheet;
        private SortDialogViewModel sortDialogViewModel;
        private SortConditionWrapper sortConditionWrapper;
        private ColorSortingCriteriaControl colorSortingCriteriaControl;
        private ComboBox cboSortDirection;
        private ComboBoxWithLabel cboColumn;
        private IContainer components;
        private TableLayoutPanel tlpLevels;
        private ComboBox cboSortType;
        private Panel pnlSortCriteria;
        private Panel pnlColumn;

        public SortCriteriaRow()
        {
            InitializeComponent();
        }

        /// <summary>
        /// The order matters: the custom combos must exist before InitializeUI binds them, and the
        /// wrapper subscription comes before seeding, so any change the wrapper raises while the
        /// combos are seeded is already handled.
        /// </summary>
        public SortCriteriaRow(UltraSpreadsheet spreadsheet, SortDialogViewModel sortDialogViewModel, SortConditionWrapper sortConditionWrapper)
            : this()
        {
            if (spreadsheet == null)
                throw new ArgumentNullException("spreadsheet");
            if (sortDialogViewModel == null)
                throw new ArgumentNullException("sortDialogViewModel");

            this.spreadsheet = spreadsheet;
            this.sortDialogViewModel = sortDialogViewModel;
            this.sortConditionWrapper = sortConditionWrapper;

            InitializeCustomControls();
            InitializeUI();

            this.sortConditionWrapper.PropertyChanged += sortConditionWrapper_PropertyChanged;

            PopulateInitialValues(sortConditionWrapper);
            // These are called directly so the first layout is right even when seeding raises no
            // change event, for example when the combo already held the wrapper's value.
            VerifySortCriteriaUI();
            VerifySortByLabel();
        }

        /// <summary>
        /// Focus entering any child control, including by keyboard, makes this row the active one.
        /// </summary>
        protected override void OnEnter(EventArgs e)
        {
            base.OnEnter(e);
            SetAsActive();
        }

        public override string ToString()
        {
            return string.Format("SortCriteriaRow - Index: {0}", Index);
        }

        /// <summary>
        /// Looks the target up by control Name, so it depends on the name given in
        /// InitializeCustomControls and on a child named "cboColor" inside the color control; any
        /// other name does nothing.
        /// </summary>
        internal void FocusControl(string controlName)
        {
            if (controlName == "cboColor")
                pnlSortCriteria.Controls["colorSortingCriteriaControl"].Controls["cboColor"].Focus();
        }

        private void InitializeUI()
        {
            // Each combo gets its own BindingContext because the type and column lists come from
            // the view model and are shared by every row. With one context, choosing a value in
            // one row would move the selection in all rows.
            cboSortType.BindingContext = new BindingContext();
            cboSortType.DisplayMember = "DisplayText";
            cboSortType.ValueMember = "DataValue";
            cboSortType.DataSource = sortDialogViewModel.SortConditionTypesListItems;

            cboColumn.BindingContext = new BindingContext();
            cboColumn.DisplayMember = "DisplayText";
            cboColumn.ValueMember = "DataValue";
            cboColumn.DataSource = sortDialogViewModel.HeaderNamesListItems;

            // DropDownList keeps typed text out, so SelectedValue is always one of the list's
            // DataValue entries.
            cboSortDirection.DropDownStyle = ComboBoxStyle.DropDownList;
            cboSortDirection.DisplayMember = "DisplayText";
            cboSortDirection.ValueMember = "DataValue";
            cboSortDirection.DataSource = sortConditionWrapper.SortDirectionsListItems;

            // Handlers are attached only after DataSource is set, so the selection changes caused
            // by binding do not overwrite the wrapper with the first list item.
            cboSortType.SelectedValueChanged += cboSortType_SelectedValueChanged;
            cboColumn.SelectedValueChanged += cboColumn_SelectedValueChanged;
            cboColumn.Click += cboColumn_Click;
            cboSortDirection.SelectedValueChanged += cboSortDirection_SelectedValueChanged;
        }

        private void InitializeCustomControls()
        {
            // Docking with Fill sizes these controls to their panel cells, so the small Size
            // values do not set the shown size.
            cboColumn = new ComboBoxWithLabel();
            cboColumn.Dock = DockStyle.Fill;
            cboColumn.Name = "cboColumn";
            cboColumn.Size = new Size(10, 10);
            pnlColumn.Controls.Add(cboColumn);

            cboSortDirection = new ComboBox();
            cboSortDirection.Dock = DockStyle.Fill;
            cboSortDirection.Name = "cboSortDirection";
            cboSortDirection.Size = new Size(10, 10);
            pnlSortCriteria.Controls.Add(cboSortDirection);

            // The color control gets the same spreadsheet and view model and is stacked in the
            // same panel as the direction combo.
            colorSortingCriteriaControl = new ColorSortingCriteriaControl(spreadsheet, sortDialogViewModel);
            colorSortingCriteriaControl.Dock = DockStyle.Fill;
            colorSortingCriteriaControl.Name = "colorSortingCriteriaControl";
            colorSortingCriteriaControl.Size = new Size(10, 10);
            pnlSortCriteria.Controls.Add(colorSortingCriteriaControl);
        }

        /// <summary>
        /// Each SelectedValue assignment fires the matching handler, which writes the same value
        /// back into the wrapper. For Fill, FontColor and Icon conditions the hidden direction
        /// combo is reset to Ascending. For CustomList it is left as it was.
        /// </summary>
        private void PopulateInitialValues(SortConditionWrapper sortConditionWrapper)
        {
            cboSortType.SelectedValue = sortConditionWrapper.SortConditionType;
            cboColumn.SelectedValue = sortConditionWrapper.AbsoluteColumnIndex;

            switch (sortConditionWrapper.SortConditionType)
            {
                case SpreadsheetSortDialogConditionType.OrderedSortCondition:
                    cboSortDirection.SelectedValue = sortConditionWrapper.SortDirection;
                    break;
                case SpreadsheetSortDialogConditionType.FillSortCondition:
                case SpreadsheetSortDialogConditionType.FontColorSortCondition:
                case SpreadsheetSortDialogConditionType.IconSortCondition:
                    cboSortDirection.SelectedValue = SortDirectionWithCustomListOptions.Ascending;
                    break;
                case SpreadsheetSortDialogConditionType.CustomListSortCondition:
                    break;
            }

            colorSortingCriteriaControl.PopulateInitialValues(sortConditionWrapper);
        }

        /// <summary>
        /// Only records the index; the highlight changes when VerifyActiveState reads IsActive back
        /// from the wrapper.
        /// </summary>
        private void SetAsActive()
        {
            sortDialogViewModel.ActiveRowIndex = Index;
        }

        internal void VerifySortByLabel()
        {
            cboColumn.LabelText = sortConditionWrapper.SortByLabelText;
        }

        /// <summary>
        /// Switches on SortConditionTypeResolved rather than the chosen SortConditionType. A value
        /// outside these cases leaves visibility unchanged.
        /// </summary>
        private void VerifySortCriteriaUI()
        {
            switch (sortConditionWrapper.SortConditionTypeResolved)
            {
                case SpreadsheetSortDialogConditionType.OrderedSortCondition:
                    colorSortingCriteriaControl.Visible = false;
                    cboSortDirection.Visible = true;
                    break;
                case SpreadsheetSortDialogConditionType.FillSortCondition:
                case SpreadsheetSortDialogConditionType.FontColorSortCondition:
                case SpreadsheetSortDialogConditionType.IconSortCondition:
                case SpreadsheetSortDialogConditionType.CustomListSortCondition:
                    cboSortDirection.Visible = false;
                    colorSortingCriteriaControl.Visible = true;
                    break;
            }
        }

        /// <summary>
        /// Returns null when nothing is selected or the value is not an int, such as while the
        /// column list is empty.
        /// </summary>
        public int? GetCurrentSelectedColumnIndex()
        {
            object selectedValue = cboColumn.SelectedValue;
            if (selectedValue is int)
                return (int)selectedValue;
            return null;
        }

        /// <summary>
        /// Returns null when nothing is selected; otherwise it unboxes the bound DataValue.
        /// </summary>
        public SpreadsheetSortDialogConditionType? GetCurrentSpreadsheetSortDialogConditionType()
        {
            object selectedValue = cboSortType.SelectedValue;
            if (selectedValue == null)
                return null;
            return (SpreadsheetSortDialogConditionType)selectedValue;
        }

        public int Index
        {
            get { return sortConditionWrapper.Index; }
        }

        public bool IsActive
        {
            get { return sortConditionWrapper.IsActive; }
        }

        public SortConditionWrapper SortConditionWrapper
        {
            get { return sortConditionWrapper; }
        }

        /// <summary>
        /// An active row takes the system highlight colors. An inactive one resets both colors so
        /// it shows the parent's colors again.
        /// </summary>
        internal void VerifyActiveState()
        {
            if (IsActive)
            {
                this.BackColor = SystemColors.Highlight;
                this.ForeColor = SystemColors.HighlightText;
                return;
            }

            this.ResetBackColor();
            this.ResetForeColor();
        }

        private void cboColumn_Click(object sender, EventArgs e)
        {
            SetAsActive();
        }

        /// <summary>
        /// The int check skips the null or non-int values the combo can report while its binding
        /// changes.
        /// </summary>
        private void cboColumn_SelectedValueChanged(object sender, EventArgs e)
        {
            ComboBoxWithLabel comboBox = (ComboBoxWithLabel)sender;
            if (comboBox.SelectedValue is int)
                sortConditionWrapper.AbsoluteColumnIndex = (int)comboBox.SelectedValue;
        }

        /// <summary>
        /// The value goes straight into the wrapper. A SortDirection notification then sets the
        /// combo to the same value, so the round trip settles instead of looping.
        /// </summary>
        private void cboSortDirection_SelectedValueChanged(object sender, EventArgs e)
        {
            SortDirectionWithCustomListOptions sortDirection = (SortDirectionWithCustomListOptions)((ComboBox)sender).SelectedValue;
            sortConditionWrapper.SortDirection = sortDirection;
        }

        private void cboSortType_SelectedValueChanged(object sender, EventArgs e)
        {
            ComboBox comboBox = (ComboBox)sender;
            if (comboBox.SelectedValue != null)
                sortConditionWrapper.SortConditionType = (SpreadsheetSortDialogConditionType)comboBox.SelectedValue;
        }

        /// <summary>
        /// Maps wrapper property names to UI refreshes; other property names are ignored.
        /// </summary>
        private void sortConditionWrapper_PropertyChanged(object sender, PropertyChangedEventArgs e)
        {
            switch (e.PropertyName)
            {
                case "SortByLabelText":
                    VerifySortByLabel();
                    break;
                case "SortConditionType":
                    VerifySortCriteriaUI();
                    break;
                case "SortDirection":
                    cboSortDirection.SelectedValue = sortConditionWrapper.SortDirection;
                    break;
            }
        }

        private void tlpLevels_Click(object sender, EventArgs e)
        {
            SetAsActive();
        }

        /// <summary>
        /// The handler is detached because the wrapper can outlive this row. Otherwise it would
        /// keep the disposed control reachable and keep calling into it.
        /// </summary>
        protected override void Dispose(bool disposing)
        {
            if (disposing)
            {
                if (components != null)
                    components.Dispose();
                if (sortConditionWrapper != null)
                    sortConditionWrapper.PropertyChanged -= sortConditionWrapper_PropertyChanged;
            }
            base.Dispose(disposing);
        }

        /// <summary>
        /// Places the column panel in cell 0, the sort type in cell 1 and the criteria panel in
        /// cell 2 of a single-row table. Clicking the table's empty space also activates the row.
        /// </summary>
        private void InitializeComponent()
        {
            this.tlpLevels = new TableLayoutPanel();
            this.pnlSortCriteria = new Panel();
            this.cboSortType = new ComboBox();
            this.pnlColumn = new Panel();
            this.tlpLevels.SuspendLayout();
            this.SuspendLayout();
            // 
            // tlpLevels
            // 
            this.tlpLevels.ColumnCount = 3;
            this.tlpLevels.ColumnStyles.Add(new ColumnStyle(SizeType.Percent, 25F));
            this.tlpLevels.ColumnStyles.Add(new ColumnStyle(SizeType.Percent, 25F));
            this.tlpLevels.ColumnStyles.Add(new ColumnStyle(SizeType.Percent, 50F));
            this.tlpLevels.Controls.Add(this.pnlSortCriteria, 2, 0);
            this.tlpLevels.Controls.Add(this.cboSortType, 1, 0);
            this.tlpLevels.Controls.Add(this.pnlColumn, 0, 0);
            this.tlpLevels.Dock = DockStyle.Fill;
            this.tlpLevels.Location = new Point(0, 0);
            this.tlpLevels.Name = "tlpLevels";
            this.tlpLevels.RowCount = 1;
            this.tlpLevels.RowStyles.Add(new RowStyle());
            this.tlpLevels.Size = new Size(501, 25);
            this.tlpLevels.TabIndex = 21;
            this.tlpLevels.Click += new EventHandler(this.tlpLevels_Click);
            // 
            // pnlSortCriteria
            // 
            this.pnlSortCriteria.Dock = DockStyle.Fill;
            this.pnlSortCriteria.Location = new Point(253, 3);
            this.pnlSortCriteria.Name = "pnlSortCriteria";
            this.pnlSortCriteria.Size = new Size(245, 21);
            this.pnlSortCriteria.TabIndex = 2;
            // 
            // cboSortType
            // 
            this.cboSortType.Anchor = AnchorStyles.Top | AnchorStyles.Left | AnchorStyles.Right;
            this.cboSortType.DropDownStyle = ComboBoxStyle.DropDownList;
            this.cboSortType.FormattingEnabled = true;
            this.cboSortType.Location = new Point(128, 3);
            this.cboSortType.Name = "cboSortType";
            this.cboSortType.Size = new Size(119, 21);
            this.cboSortType.TabIndex = 1;
            // 
            // pnlColumn
            // 
            this.pnlColumn.Dock = DockStyle.Fill;
            this.pnlColumn.Location = new Point(3, 3);
            this.pnlColumn.Name = "pnlColumn";
            this.pnlColumn.Size = new Size(119, 21);
            this.pnlColumn.TabIndex = 0;
            // 
            // SortCriteriaRow
            // 
            this.AutoScaleDimensions = new SizeF(6F, 13F);
            this.AutoScaleMode = AutoScaleMode.Font;
            this.Controls.Add(this.tlpLevels);
            this.Name = "SortCriteriaRow";
            this.Size = new Size(501, 25);
            this.tlpLevels.ResumeLayout(false);
            this.ResumeLayout(false);
        }
    }

    /// <summary>
    /// Edits two view-model settings, case sensitivity and orientation, and commits them only when
    /// OK is clicked.
    /// </summary>
    internal class SortOptionsDialog : Form
    {
        private SortDialogViewModel sortDialogViewModel;
        private UltraSpreadsheet spreadsheet;
        private IContainer components;
        private Button btnOK;
        private Button btnCancel;
        private CheckBox chkCaseSensitive;
        private Label lblOrientation;
        private RadioButton radSortTopToBottom;
        private RadioButton radSortLeftToRight;

        /// <summary>
        /// The controls are filled on Shown rather than here, so they reflect the view model as it
        /// stands when the dialog opens.
        /// </summary>
        public SortOptionsDialog(UltraSpreadsheet spreadsheet, SortDialogViewModel sortDialogViewModel)
        {
            InitializeComponent();
            this.sortDialogViewModel = sortDialogViewModel;
            this.spreadsheet = spreadsheet;
            Shown += SortDialog_Shown;
        }

        /// <summary>
        /// Top-to-bottom maps to Rows. Every other state maps to Columns, including when neither
        /// radio button is checked.
        /// </summary>
        private void ApplyOptions()
        {
            sortDialogViewModel.CaseSensitive = chkCaseSensitive.Checked;
            if (radSortTopToBottom.Checked)
            {
                sortDialogViewModel.SortOrientation = WorksheetSortType.Rows;
                return;
            }
            sortDialogViewModel.SortOrientation = WorksheetSortType.Columns;
        }

        /// <summary>
        /// An orientation other than Rows or Columns leaves both radio buttons unchecked.
        /// Left-to-right is disabled when the view model disallows it, which does not uncheck it.
        /// </summary>
        private void InitializeUI()
        {
            LocalizeStrings();
            chkCaseSensitive.Checked = sortDialogViewModel.CaseSensitive;

            switch (sortDialogViewModel.SortOrientation)
            {
                case WorksheetSortType.Rows:
                    radSortTopToBottom.Checked = true;
                    break;
                case WorksheetSortType.Columns:
                    radSortLeftToRight.Checked = true;
                    break;
            }

            radSortLeftToRight.Enabled = sortDialogViewModel.AllowSortingLeftToRight;
        }

        private void LocalizeStrings()
        {
            this.Text = sortDialogViewModel.SortOptionsDialogTitle;
            btnOK.Text = sortDialogViewModel.SortOptionsDialogOkButtonText;
            btnCancel.Text = sortDialogViewModel.SortOptionsDialogCancelButtonText;
            chkCaseSensitive.Text = sortDialogViewModel.SortOptionsDialogCaseSensitiveText;
            lblOrientation.Text = sortDialogViewModel.SortOptionsDialogOrientationText;
            radSortLeftToRight.Text = sortDialogViewModel.SortOptionsDialogSortLeftToRightText;
            radSortTopToBottom.Text = sortDialogViewModel.SortOptionsDialogSortTopToBottomText;
        }

        /// <summary>
        /// Detaches itself so the controls are filled only once, even if the form is shown again.
        /// </summary>
        private void SortDialog_Shown(object sender, EventArgs e)
        {
            Shown -= SortDialog_Shown;
            InitializeUI();
        }

        /// <summary>
        /// btnOK's DialogResult closes the form after this handler runs. Cancel writes nothing
        /// back, so the view model keeps its earlier values.
        /// </summary>
        private void btnOK_Click(object sender, EventArgs e)
        {
            ApplyOptions();
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing && components != null)
                components.Dispose();
            base.Dispose(disposing);
        }

        /// <summary>
        /// The English texts set here are replaced by the view model's strings in LocalizeStrings
        /// when the form is first shown.
        /// </summary>
        private void InitializeComponent()
        {
            this.btnOK = new Button();
            this.btnCancel = new Button();
            this.chkCaseSensitive = new CheckBox();
            this.lblOrientation = new Label();
            this.radSortTopToBottom = new RadioButton();
            this.radSortLeftToRight = new RadioButton();
            this.SuspendLayout();
            // 
            // btnOK
            // 
            this.btnOK.Anchor = AnchorStyles.Bottom | AnchorStyles.Right;
            this.btnOK.DialogResult = DialogResult.OK;
            this.btnOK.Location = new Point(34, 115);
            this.btnOK.Name = "btnOK";
            this.btnOK.Size = new Size(73, 23);
            this.btnOK.TabIndex = 2;
            this.btnOK.Text = "OK";
            this.btnOK.UseVisualStyleBackColor = true;
            this.btnOK.Click += new EventHandler(this.btnOK_Click);
            // 
            // btnCancel
            // 
            this.btnCancel.Anchor = AnchorStyles.Bottom | AnchorStyles.Right;
            this.btnCancel.DialogResult = DialogResult.Cancel;
            this.btnCancel.Location = new Point(113, 115);
            this.btnCancel.Name = "btnCancel";
            this.btnCancel.Size = new Size(73, 23);
            this.btnCancel.TabIndex = 3;
            this.btnCancel.Text = "Cancel";
            this.btnCancel.UseVisualStyleBackColor = true;
            // 
            // chkCaseSensitive
            // 
            this.chkCaseSensitive.AutoSize = true;
            this.chkCaseSensitive.Location = new Point(8, 12);
            this.chkCaseSensitive.Name = "chkCaseSensitive";
            this.chkCaseSensitive.Size = new Size(94, 17);
            this.chkCaseSensitive.TabIndex = 4;
            this.chkCaseSensitive.Text = "&Case sensitive";
            this.chkCaseSensitive.UseVisualStyleBackColor = true;
            // 
            // lblOrientation
            // 
            this.lblOrientation.AutoSize = true;
            this.lblOrientation.Location = new Point(12, 41);
            this.lblOrientation.Name = "lblOrientation";
            this.lblOrientation.Size = new Size(58, 13);
            this.lblOrientation.TabIndex = 5;
            this.lblOrientation.Text = "Orientation";
            // 
            // radSortTopToBottom
            // 
            this.radSortTopToBottom.AutoSize = true;
            this.radSortTopToBottom.Location = new Point(15, 57);
            this.radSortTopToBottom.Name = "radSortTopToBottom";
            this.radSortTopToBottom.Size = new Size(109, 17);
            this.radSortTopToBottom.TabIndex = 6;
            this.radSortTopToBottom.TabStop = true;
            this.radSortTopToBottom.Text = "Sort &top to bottom";
            this.radSortTopToBottom.UseVisualStyleBackColor = true;
            // 
            // radSortLeftToRight
            // 
            this.radSortLeftToRight.AutoSize = true;
            this.radSortLeftToRight.Location = new Point(15, 80);
            this.radSortLeftToRight.Name = "radSortLeftToRight";
            this.radSortLeftToRight.Size = new Size(96, 17);
            this.radSortLeftToRight.TabIndex = 7;
            this.radSortLeftToRight.TabStop = true;
            this.radSortLeftToRight.Text = "Sort &left to right";
            this.radSortLeftToRight.UseVisualStyleBackColor = true;
            // 
            // SortOptionsDialog
            // 
            this.AutoScaleDimensions = new SizeF(6F, 13F);
            this.AutoScaleMode = AutoScaleMode.Font;
            this.ClientSize = new Size(194, 143);
            this.Controls.Add(this.radSortLeftToRight);
            this.Controls.Add(this.radSortTopToBottom);
            this.Controls.Add(this.lblOrientation);
            this.Controls.Add(this.chkCaseSensitive);
            this.Controls.Add(this.btnOK);
            this.Controls.Add(this.btnCancel);
            this.FormBorderStyle = FormBorderStyle.FixedToolWindow;
            this.KeyPreview = true;
            this.MinimumSize = new Size(175, 167);
            this.Name = "SortOptionsDialog";
            this.Text = "Sort";
            this.ResumeLayout(false);
            this.PerformLayout();
        }
    }
}
