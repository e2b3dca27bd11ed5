/*
 * Builds an in-memory table with nine typed columns and five rows, binds it to the grid when the
 * form loads, and then gives most columns a standalone editor control through EditorComponent so
 * their cells display and edit with that editor. The order in Form1Load matters: the layout
 * handler is attached before binding, and SetupEditors runs after binding because it indexes band
 * 0 columns that only exist once DataSource is set. The option set on the right switches the
 * DatePicker column between its default style and a drop-down list.
 */
using System;
using System.Windows.Forms;
using Infragistics.Win;

using System.Data;
using Infragistics.Win.UltraWinEditors;
using System.Resources;

namespace EmbeddableEditors
{
    /// <summary>
    /// Form class for EmbeddableEditors sample.
    /// </summary>
    public partial class EmbeddableEditors : System.Windows.Forms.Form
    {
        #region Private Data Members
        /// <summary>
        /// The grid uses these editors only as providers through each column's EditorComponent;
        /// they are not added to the form's Controls.
        /// </summary>
        private readonly UltraTextEditor _ultraTextEditor1;
        private readonly UltraNumericEditor _ultraNumericEditor1;
        private readonly UltraCurrencyEditor _ultraCurrencyEditor1;
        private readonly Infragistics.Win.UltraWinEditors.UltraWinCalc.UltraCalculatorDropDown _ultraCalculatorDropDown1;
        private readonly UltraOptionSet _ultraOptionSet1;
        private readonly UltraComboEditor _ultraComboEditor1;
        private readonly UltraDateTimeEditor _ultraDateTimeEditor1;

        /// <summary>
        /// Stays null until TypesTable is first read, then holds the same table for all later
        /// reads.
        /// </summary>
        private DataTable _tblTypes;

        #endregion

        #region Constructor
        /// <summary>
        /// Constructor for EmbeddableEditors class.
        /// </summary>
        public EmbeddableEditors()
        {
            // Required for Windows Form Designer support
            InitializeComponent();
            // The handler runs after the constructor has finished, so the editor fields assigned
            // below already exist when SetupEditors uses them.
            Load += Form1Load;

            _ultraTextEditor1 = new UltraTextEditor();
            _ultraNumericEditor1 = new UltraNumericEditor();
            _ultraCurrencyEditor1 = new UltraCurrencyEditor();
            _ultraCalculatorDropDown1 = new Infragistics.Win.UltraWinEditors.UltraWinCalc.UltraCalculatorDropDown();
            _ultraOptionSet1 = new UltraOptionSet();
            _ultraComboEditor1 = new UltraComboEditor();
            _ultraDateTimeEditor1 = new UltraDateTimeEditor();

        }

        #endregion

        #region Form1Load
        private void Form1Load(object sender, EventArgs e)
        {
            InitializeForm();

            // Attached before binding, as the grid raises InitializeLayout when DataSource is set.
            ultraGrid1.InitializeLayout += ultraGrid1_InitializeLayout;
            // Binding creates band 0 with one column per table column, in the order they were
            // added in TypesTable.
            ultraGrid1.DataSource = TypesTable;
            // Must come after the DataSource assignment; before it, the positional column indexes
            // in SetupEditors would have no columns to refer to.
            SetupEditors();

            // Attached last, so the designer's initial CheckedIndex of 0 never reaches the
            // handler; only later changes do.
            optionDimeTimeEditor.ValueChanged += optionDimeTimeEditor_ValueChanged;
        }

        void ultraGrid1_InitializeLayout(object sender, Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs e)
        {
            // Columns are resized together to fill the grid's width.
            e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns;
        }

        void optionDimeTimeEditor_ValueChanged(object sender, EventArgs e)
        {
            // Looked up by key, so this keeps working if the columns are reordered.
            var col = ultraGrid1.DisplayLayout.Bands[0].Columns["DatePicker"];
            if (col == null)
                return;

            // Index 0 is the item whose data value is "Allow Typing" and keeps the default style;
            // index 1, "DoNotAllowTyping", switches the column to DropDownList.
            col.Style = optionDimeTimeEditor.CheckedIndex == 0 ? Infragistics.Win.UltraWinGrid.ColumnStyle.Default : Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList;
        }

        #endregion	// Form1Load	

        #region InitializeForm

        /// <summary>
        /// Initializes Form UI with sample description and sets the title.
        /// </summary>
        public void InitializeForm()
        {
            // Captions and code viewer paths come from resource strings; the sample description
            // replaces the placeholder text set in InitializeComponent.
            this.ultraFormManager1.FormStyleSettings.Caption = global::EmbeddableEditors.Properties.Resources.SampleTitle;
            FormManager.LoadImagesFor(this, this.SplitterTop, this.SplitterRight);
            this.sampleInfo.SampleDescription = Resources.SamplesBrowser.SamplesBrowser.SampleDescription;
            this.sampleInfo.CodeViewerFilePathCS = global::EmbeddableEditors.Properties.Resources.CS_CodeViewerFilePath;
            this.sampleInfo.CodeViewerFilePathVB = global::EmbeddableEditors.Properties.Resources.VB_CodeViewerFilePath;
            this.sampleInfo.SampleTitle = global::EmbeddableEditors.Properties.Resources.CodeViewerTitle;

            // Adjusting few controls so that we can have a uniform look on all supported OS's, sample-wide.
            this.lblOptionDescription.Font = new System.Drawing.Font(System.Drawing.FontFamily.GenericSansSerif, 10);
            this.optionDimeTimeEditor.Font = new System.Drawing.Font(System.Drawing.FontFamily.GenericSansSerif, 10);

        }
        #endregion	// InitializeForm

        #region Setup Editors
        private void SetupEditors()
        {
            // Positions 0–8 match the TypesTable column order, e.g. index 5 is "DatePicker";
            // reordering the table columns would pair editors with the wrong data types.
            var cols = ultraGrid1.DisplayLayout.Bands[0].Columns;
            cols[0].Width = 40;
            cols[1].Width = 60;
            cols[2].Width = 60;
            cols[3].Width = 100;
            cols[4].Width = 60;
            cols[5].Width = 110;
            cols[6].Width = 60;
            cols[7].Width = 60;
            cols[8].Width = 100;

            // Index 7 ("Check", bool) gets no EditorComponent, so the grid uses its own editor for
            // that column.
            cols[0].EditorComponent = _ultraNumericEditor1;
            cols[1].EditorComponent = _ultraCurrencyEditor1;
            // The currency cells show the mask's literal characters along with the digits.
            cols[1].MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.IncludeLiterals;
            cols[2].EditorComponent = _ultraCalculatorDropDown1;
            cols[3].EditorComponent = _ultraOptionSet1;
            cols[4].EditorComponent = _ultraComboEditor1;
            cols[5].EditorComponent = _ultraDateTimeEditor1;
            cols[6].EditorComponent = _ultraTextEditor1;

            // Created locally instead of as a field; only the column keeps a reference to it.
            var quitemp = new Infragistics.Win.UltraWinProgressBar.UltraProgressBar();
            cols[8].EditorComponent = quitemp;

            // Clearing first keeps only these two options; their data values true and false match
            // the bool "OptionSet" column.
            _ultraOptionSet1.Items.Clear();
            _ultraOptionSet1.Items.Add(true, global::EmbeddableEditors.Properties.Resources.Yes);
            _ultraOptionSet1.Items.Add(false, global::EmbeddableEditors.Properties.Resources.No);

            // Data values 0–4 match the ints in the "Combo" column, so a row holding 2 shows the
            // resource text followed by " 3".
            _ultraComboEditor1.Items.Add(0, global::EmbeddableEditors.Properties.Resources.Item + " 1");
            _ultraComboEditor1.Items.Add(1, global::EmbeddableEditors.Properties.Resources.Item + " 2");
            _ultraComboEditor1.Items.Add(2, global::EmbeddableEditors.Properties.Resources.Item + " 3");
            _ultraComboEditor1.Items.Add(3, global::EmbeddableEditors.Properties.Resources.Item + " 4");
            _ultraComboEditor1.Items.Add(4, global::EmbeddableEditors.Properties.Resources.Item + " 5");
        }
        #endregion

        #region Data Properties - TypesTable
        /// <summary>
        /// Builds the table on first access and returns the cached instance after that.
        /// </summary>
        private DataTable TypesTable
        {
            get
            {
                if (_tblTypes != null)
                    return _tblTypes;

                // The column order here fixes the positional indexes used in SetupEditors.
                _tblTypes = new DataTable("tblTypes");
                _tblTypes.Columns.Add("Numeric", typeof(int));
                _tblTypes.Columns.Add("Currency", typeof(decimal));
                _tblTypes.Columns.Add("CalculatorDropDown", typeof(decimal));
                _tblTypes.Columns.Add("OptionSet", typeof(bool));
                _tblTypes.Columns.Add("Combo", typeof(int));
                _tblTypes.Columns.Add("DatePicker", typeof(DateTime));
                _tblTypes.Columns.Add("Text", typeof(string));
                _tblTypes.Columns.Add("Check", typeof(bool));
                _tblTypes.Columns.Add("Progress", typeof(int));

                // Each array follows the column order; double values such as 123.5 and the int 0
                // are converted to the decimal columns when the row is added.
                _tblTypes.Rows.Add(new object[] {0, 123.5, 0, false, 0, DateTime.Now, global::EmbeddableEditors.Properties.Resources.Text, true, 50});
                _tblTypes.Rows.Add(new object[] {2, 234.34, 0, true, 1, DateTime.Now, global::EmbeddableEditors.Properties.Resources.Text, false, 75});
                _tblTypes.Rows.Add(new object[] {4, 567.22, 0, true, 2, DateTime.Now, global::EmbeddableEditors.Properties.Resources.Text, true, 20});
                _tblTypes.Rows.Add(new object[] {6, 305.5, 0, false, 3, DateTime.Now, global::EmbeddableEditors.Properties.Resources.Text, true, 80});
                _tblTypes.Rows.Add(new object[] {8, 107.99, 0, true, 4, DateTime.Now, global::EmbeddableEditors.Properties.Resources.Text, true, 15});


                return _tblTypes;
            }
        }
        #endregion
    }
}
