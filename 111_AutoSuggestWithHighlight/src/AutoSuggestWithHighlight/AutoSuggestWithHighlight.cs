#region Using directives

using System;
using System.Drawing;
using System.Data;
using System.Linq;
using System.Windows.Forms;
using Infragistics.Win;
using Infragistics.Win.Misc;
using Infragistics.Win.UltraWinGrid;
using Infragistics.Win.UltraWinEditors;
using AutoCompleteMode = Infragistics.Win.AutoCompleteMode;

#endregion //Using directives

namespace AutoSuggestWithHighlight
{
    public partial class AutoSuggestWithHighlight : Form
    {

        private ValueList _valueList;

        public AutoSuggestWithHighlight()
        {
            InitializeComponent();

            // Wire-up any remaining event-handler
            this.Load += new EventHandler(this.Form1Load);

            // These handlers are attached after InitializeComponent, so the designer's
            // CheckedIndex values (2 and 4) never raise them. InitializeControls applies the
            // matching modes itself.
            this.btnBold.Click += new EventHandler(btnBold_Click);
            this.btnItalic.Click += new EventHandler(btnItalic_Click);
            this.btnUnderline.Click += new EventHandler(btnUnderline_Click);
            this.btnStrikeout.Click += new EventHandler(btnStrikeout_Click);
            this.optionAutoSuggestFilter.ValueChanged += new EventHandler(optionAutoSuggestFilter_ValueChanged);
            this.optionAutoComplete.ValueChanged += new EventHandler(this.optionAutoComplete_ValueChanged);
            this.ucpForeground.ValueChanged += new EventHandler(ucpForeground_ColorChanged);
            this.ucpBackground.ColorChanged += new EventHandler(ucpBackground_ColorChanged);
        }

        void Form1Load(object sender, EventArgs e)
        {
            this.InitializeForm();
            // InitializeControls creates _valueList. The highlight button and colour handlers
            // dereference it directly, so they depend on this having run.
            this.InitializeControls();
        }

        // Ensure that FontStyles are not removed, while toggling weights (EG bold+underline+strikeout).
        void btnBold_Click(object sender, EventArgs e)
        {
            // DefaultableBoolean.Default counts as "not True", so the first click always sets
            // True. Only this one flag is changed, so the other styles stay as they are.
            _valueList.AutoSuggestHighlightAppearance.FontData.Bold =
                    (_valueList.AutoSuggestHighlightAppearance.FontData.Bold == DefaultableBoolean.True ?
                        DefaultableBoolean.False : DefaultableBoolean.True);
        }

        // Ensure that FontStyles are not removed, while toggling weights (EG bold+underline+strikeout).
        void btnItalic_Click(object sender, EventArgs e)
        {
            _valueList.AutoSuggestHighlightAppearance.FontData.Italic =
                    (_valueList.AutoSuggestHighlightAppearance.FontData.Italic == DefaultableBoolean.True ?
                        DefaultableBoolean.False : DefaultableBoolean.True);
        }

        // Ensure that FontStyles are not removed, while toggling weights (EG bold+underline+strikeout).
        void btnUnderline_Click(object sender, EventArgs e)
        {
            _valueList.AutoSuggestHighlightAppearance.FontData.Underline =
                    (_valueList.AutoSuggestHighlightAppearance.FontData.Underline == DefaultableBoolean.True ?
                        DefaultableBoolean.False : DefaultableBoolean.True);
        }

        // Ensure that FontStyles are not removed, while toggling weights (EG bold+underline+strikeout).
        void btnStrikeout_Click(object sender, EventArgs e)
        {
            _valueList.AutoSuggestHighlightAppearance.FontData.Strikeout =
                    (_valueList.AutoSuggestHighlightAppearance.FontData.Strikeout == DefaultableBoolean.True ?
                        DefaultableBoolean.False : DefaultableBoolean.True);
        }





        /// <summary>
        /// Selecting a new index from the OptionSet ensures the selected index is applied to both controls.
        /// </summary>
        void optionAutoSuggestFilter_ValueChanged(object sender, EventArgs e)
        {
            UltraOptionSet optionSet = sender as UltraOptionSet;
            if (optionSet == null)
                return;

            // This runs before the _valueList check because the filter mode applies to both
            // controls even before the value list exists. Only the highlight formatting waits for
            // it.
            this.ApplyAutoSuggestFilter(optionSet.CheckedIndex);

            if (_valueList == null)
                return;

            // Index 0 (Default) turns highlight formatting off. Any other filter mode turns it on.
            if (optionSet.CheckedIndex == 0)
                _valueList.FormatFilteredItems = DefaultableBoolean.False;
            else
                _valueList.FormatFilteredItems = DefaultableBoolean.True;
        }

        /// <summary>
        /// Selecting a new index from the OptionSet ensures the selected index is applied to both controls.
        /// </summary>
        void optionAutoComplete_ValueChanged(object sender, EventArgs e)
        {
            // Ensure this optionset's selected index is applied to both controls.
            UltraOptionSet optionSet = sender as UltraOptionSet;
            if (optionSet == null)
                return;

            this.ApplyAutoCompleteMode(optionSet.CheckedIndex);
        }



        void ucpForeground_ColorChanged(object sender, EventArgs e)
        {
           // _valueList is shared by the grid column and the combo editor, so this highlight
           // colour shows in both.
           _valueList.AutoSuggestHighlightAppearance.ForeColor = ucpForeground.Color;
        }

        void ucpBackground_ColorChanged(object sender, EventArgs e)
        {
           _valueList.AutoSuggestHighlightAppearance.BackColor = ucpBackground.Color;
        }

        /// <summary>
        /// Performs general initialization tasks for this form. 
        /// </summary>
        public void InitializeForm()
        {
            // Set title text
            this.ultraFormManager1.FormStyleSettings.Caption = global::AutoSuggestWithHighlight.Properties.Resources.SampleTitle;

            // This code adds images to splitter buttons when LookAndFeel changes.
            // Splitters can specify an image, which is either built in  via Splitter.Image,
            // or dynamically via Splitter.Pane1Image/Pane2Image.
            FormManager.LoadImagesFor(this, this.SplitterTop, this.SplitterRight, null);

            #region SampleCodeViewer

            // download the latest SampleCodeViewer.dll from the release notes and use the following code to populate sample details
            // NOTE: please make sure sampleInfo control is placed within PanelTop. Otherwise, SampleCodeViewer may fail to work as expected.
            this.sampleInfo.SampleDescription = global::AutoSuggestWithHighlight.Resources.SamplesBrowser.SamplesBrowser.SampleDescription;
            this.sampleInfo.CodeViewerFilePathCS = global::AutoSuggestWithHighlight.Properties.Resources.CS_CodeViewerFilePath;
            this.sampleInfo.CodeViewerFilePathVB = global::AutoSuggestWithHighlight.Properties.Resources.VB_CodeViewerFilePath;
            this.sampleInfo.SampleTitle = global::AutoSuggestWithHighlight.Properties.Resources.CodeViewerTitle;

            #endregion //SampleCodeViewer
        }

        /// <summary>
        /// Initializes some controls and their appearance.
        /// </summary>
        public void InitializeControls()
        {
            // Preliminary Grid Initialization: set datasource.
            this.CreateValueList(this.ultraGrid1);

            // Preliminary Preferences: set autoSuggestFilterMode.
            this.ApplyAutoSuggestFilter(2);

            // Preliminary Preferences: set autoCompleteMode.
            this.ApplyAutoCompleteMode(4);


            // GroupBoxes: set font.
            this.gbxAutoCompleteMode.Font = new Font(new FontFamily(System.Drawing.Text.GenericFontFamilies.SansSerif), 10.0f);
            this.gbxAutoSuggestFilterMode.Font = new Font(new FontFamily(System.Drawing.Text.GenericFontFamilies.SansSerif), 10.0f);
            this.gbxAppearanceHighlights.Font = new Font(new FontFamily(System.Drawing.Text.GenericFontFamilies.SansSerif), 10.0f);

            // Labels: set font.
            this.lblComboEditor.Font = new Font(new FontFamily(System.Drawing.Text.GenericFontFamilies.SansSerif), 10.0f);
            this.lblFontWeight.Font = new Font(new FontFamily(System.Drawing.Text.GenericFontFamilies.SansSerif), 10.0f);

            // FontButtons: set text/font to display FontStyles.
            this.btnBold.Text = "B";
            this.btnBold.Font = new Font(new FontFamily("Times New Roman"), 11.0f, FontStyle.Bold);

            this.btnItalic.Text = "I";
            this.btnItalic.Font = new Font(new FontFamily("Times New Roman"), 11.0f, FontStyle.Italic | FontStyle.Bold);

            this.btnUnderline.Text = "U";
            this.btnUnderline.Font = new Font(new FontFamily("Times New Roman"), 11.0f, FontStyle.Underline | FontStyle.Bold);

            this.btnStrikeout.Text = "abc";
            this.btnStrikeout.Font = new Font(new FontFamily("Times New Roman"), 7.0f, FontStyle.Strikeout | FontStyle.Bold);
        }




        private void ApplyAutoSuggestFilter(int index)
        {
            this.ultraComboEditor1.AutoSuggestFilterMode = (AutoSuggestFilterMode)index;
            // The option-set index is cast straight to the enum, so the items in
            // optionAutoSuggestFilter must stay in the enum's order (Default, StartsWith,
            // Contains). Columns[0] is "Label", so the grid's data source must already be set.
            this.ultraGrid1.DisplayLayout.Bands[0].Columns[0].AutoSuggestFilterMode = (AutoSuggestFilterMode)index;
        }

        private void ApplyAutoCompleteMode(int index)
        {
            this.ultraComboEditor1.AutoCompleteMode = (AutoCompleteMode)index;
            // Same cast as above, so optionAutoComplete's items must stay in the order Default,
            // None, Append, Suggest, AppendSuggest to match the enum.
            this.ultraGrid1.DisplayLayout.Bands[0].Columns[0].AutoCompleteMode = (AutoCompleteMode)index;
        }

        public void CreateValueList(UltraGrid grid)
        {
            // Create empty table so no invalid data is auto-generated.
            grid.DataSource = CreateEmptyTwoColumnTable();

            // Only create it once.
            if (grid.DisplayLayout.ValueLists.Exists("vList"))
                return;

            // Keys 1 to 12 are month numbers and the text is the month name. This single instance
            // backs both the "Label" column and ultraComboEditor1.
            _valueList = grid.DisplayLayout.ValueLists.Add("vList");
            _valueList.ValueListItems.Add(1, "January");
            _valueList.ValueListItems.Add(2, "February");
            _valueList.ValueListItems.Add(3, "March");
            _valueList.ValueListItems.Add(4, "April");
            _valueList.ValueListItems.Add(5, "May");
            _valueList.ValueListItems.Add(6, "June");
            _valueList.ValueListItems.Add(7, "July");
            _valueList.ValueListItems.Add(8, "August");
            _valueList.ValueListItems.Add(9, "September");
            _valueList.ValueListItems.Add(10, "October");
            _valueList.ValueListItems.Add(11, "November");
            _valueList.ValueListItems.Add(12, "December");

            // Assign valueList as base valueList.
            grid.DisplayLayout.Bands[0].Columns["Label"].ValueList = _valueList;

            // Assign valueList to comboEditor as well.
            this.ultraComboEditor1.ValueList = _valueList;
        }

        private DataTable CreateEmptyTwoColumnTable()
        {
            DataTable table = new DataTable();
            // "Label" must be added first because the mode setters address Columns[0], while the
            // value list is attached by the name "Label".
            DataColumn label = table.Columns.Add("Label");
            DataColumn value = table.Columns.Add("Value", typeof(uint));
            return table;
        }

    }
}
