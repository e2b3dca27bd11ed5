using Infragistics.Win;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.UltraWinGrid;
using System;
using System.Windows.Forms;

namespace TouchEnabledEditorsAndGridElements.CS
{
	/// <summary>
	///   Sample form to demonstrate how to Touch-enable the Editors and GridElements.
	/// </summary>
	public partial class TouchForm : Form
	{
		#region Constructors

		public TouchForm()
		{
			// Must call this method, which is inside the Infragistics-added code region, in 
			// order to support the Infragistics Windows Designers.
			this.InitializeComponent();
		}

		#endregion // Constructors

		#region Methods

		#region Event Handlers

		/// <summary>
		///   Handles the Load event of the TouchForm.
		/// </summary>
		/// <param name="sender">Form object that fired this event</param>
		/// <param name="e">Arguments to the event</param>
		private void TouchFormLoad( object sender, System.EventArgs e )
		{
			// Bind the Combo
			this.ultraCombo.DataSource = new TestData();
			// SelectedText is set after DataSource, once the combo has been bound.
			this.ultraCombo.SelectedText = "Select Item";

			//Bind the UltraComboEditor
			this.ultraComboEditor.DataSource = new TestData();
			// Index 1 picks the second row of TestData, so TestData must hold at least two items.
			this.ultraComboEditor.SelectedIndex = 1;

			// Bind the Grid
			this.ultraGrid1.DataSource = new TestData();

			//Bind numerous controls with strings
			this.ultraComboEditor_SelectCardViewStyle.SelectedIndex = 0;
			// Index 1 is "None" in the order Default, None, Button, so the grid starts with no
			// fixed-row indicator.
			this.ultraComboEditor_FixedRowIndicator.SelectedIndex = 1;
			// Index 3 is "BasedOnDataType" in the summary list (Default, True, False,
			// BasedOnDataType, …).
			this.ultraComboEditor_EnableSummary.SelectedIndex = 3;

			//For the touch UI, tab buttons, option buttons and toggles are
			//turned off the focus rectangle. They look cleaner w/o it.
			this.ultraCheckEditor.DrawFilter = new RemoveFocusRectangle();
			this.ultraTabControl1.DrawFilter = new RemoveFocusRectangle();
			this.ultraOptionSet.DrawFilter = new RemoveFocusRectangle();
		}

		/// <summary>
		///   Event Handler for when the CheckChangeEvent is fired for the Add Right/Left 
		///   Button Checkbox.
		/// </summary>
		/// <param name="sender">Form object that fired this event</param>
		/// <param name="e">Arguments to the event</param>
		private void UltraCheckEditorAddButtonRightLeftCheckedChanged( object sender, System.EventArgs e )
		{
			// Create a new button that will be used in the ButtonsLeft or ButtonsRight 
			// collections of the Control. Will remove the button if it's present at position 0,
			// add it if not present.
			EditorButton button = new EditorButton();

			// One left-button count, taken from ultraCalculatorDropDown, decides for all thirteen
			// editors. They have to stay in step: if any editor holds a different number of left
			// buttons, the add branch gives it an extra button and the remove branch calls
			// RemoveAt(0) on whatever it holds.
			if ( ultraCalculatorDropDown.ButtonsLeft.Count < 1 )
			{
				// The same EditorButton instance goes into every editor's ButtonsLeft collection.
				// The toggle follows the current count, not the check box's Checked value, so the
				// two can drift apart if buttons are changed anywhere else.
				this.ultraCalculatorDropDown.ButtonsLeft.Add( button );
				this.ultraColorPicker.ButtonsLeft.Add( button );
				this.ultraCombo.ButtonsLeft.Add( button );
				this.ultraComboEditor.ButtonsLeft.Add( button );
				this.ultraCurrencyEditor.ButtonsLeft.Add( button );
				this.ultraDateTimeEditor.ButtonsLeft.Add( button );
				this.ultraFontNameEditor.ButtonsLeft.Add( button );
				this.ultraFormattedTextEditor.ButtonsLeft.Add( button );
				this.ultraMaskedEdit.ButtonsLeft.Add( button );
				this.ultraNumericEditor.ButtonsLeft.Add( button );
				this.ultraTextEditor.ButtonsLeft.Add( button );
				this.ultraTimeSpanEditor.ButtonsLeft.Add( button );
				this.ultraTimeZoneEditor.ButtonsLeft.Add( button );
			}
			else
			{
				// This removes whatever sits at position 0, not necessarily the button that was
				// added above.
				this.ultraCalculatorDropDown.ButtonsLeft.RemoveAt( 0 );
				this.ultraColorPicker.ButtonsLeft.RemoveAt( 0 );
				this.ultraCombo.ButtonsLeft.RemoveAt( 0 );
				this.ultraComboEditor.ButtonsLeft.RemoveAt( 0 );
				this.ultraCurrencyEditor.ButtonsLeft.RemoveAt( 0 );
				this.ultraDateTimeEditor.ButtonsLeft.RemoveAt( 0 );
				this.ultraFontNameEditor.ButtonsLeft.RemoveAt( 0 );
				this.ultraFormattedTextEditor.ButtonsLeft.RemoveAt( 0 );
				this.ultraMaskedEdit.ButtonsLeft.RemoveAt( 0 );
				this.ultraNumericEditor.ButtonsLeft.RemoveAt( 0 );
				this.ultraTextEditor.ButtonsLeft.RemoveAt( 0 );
				this.ultraTimeSpanEditor.ButtonsLeft.RemoveAt( 0 );
				this.ultraTimeZoneEditor.ButtonsLeft.RemoveAt( 0 );
			}

			// Create a new button that will be used in the ButtonsLeft or ButtonsRight 
			// collections of the Control. Will remove the button if it's present at position 0,
			// add it if not present.
			button = new EditorButton();

			// The right side is decided on its own, from ultraCalculatorDropDown's ButtonsRight
			// count. In practice it flips together with the left side only because both start
			// empty and change on the same event.
			if ( ultraCalculatorDropDown.ButtonsRight.Count < 1 )
			{
				this.ultraCalculatorDropDown.ButtonsRight.Add( button );
				this.ultraColorPicker.ButtonsRight.Add( button );
				this.ultraCombo.ButtonsRight.Add( button );
				this.ultraComboEditor.ButtonsRight.Add( button );
				this.ultraCurrencyEditor.ButtonsRight.Add( button );
				this.ultraDateTimeEditor.ButtonsRight.Add( button );
				this.ultraFontNameEditor.ButtonsRight.Add( button );
				this.ultraFormattedTextEditor.ButtonsRight.Add( button );
				this.ultraMaskedEdit.ButtonsRight.Add( button );
				this.ultraNumericEditor.ButtonsRight.Add( button );
				this.ultraTextEditor.ButtonsRight.Add( button );
				this.ultraTimeSpanEditor.ButtonsRight.Add( button );
				this.ultraTimeZoneEditor.ButtonsRight.Add( button );
			}
			else
			{
				this.ultraCalculatorDropDown.ButtonsRight.RemoveAt( 0 );
				this.ultraColorPicker.ButtonsRight.RemoveAt( 0 );
				this.ultraCombo.ButtonsRight.RemoveAt( 0 );
				this.ultraComboEditor.ButtonsRight.RemoveAt( 0 );
				this.ultraCurrencyEditor.ButtonsRight.RemoveAt( 0 );
				this.ultraDateTimeEditor.ButtonsRight.RemoveAt( 0 );
				this.ultraFontNameEditor.ButtonsRight.RemoveAt( 0 );
				this.ultraFormattedTextEditor.ButtonsRight.RemoveAt( 0 );
				this.ultraMaskedEdit.ButtonsRight.RemoveAt( 0 );
				this.ultraNumericEditor.ButtonsRight.RemoveAt( 0 );
				this.ultraTextEditor.ButtonsRight.RemoveAt( 0 );
				this.ultraTimeSpanEditor.ButtonsRight.RemoveAt( 0 );
				this.ultraTimeZoneEditor.ButtonsRight.RemoveAt( 0 );
			}
		}

		/// <summary>
		///   Event Handler for when the CheckChangeEvent is fired for the Spin Button
		///   GroupBox.
		/// </summary>
		/// <param name="sender">Form object that fired this event</param>
		/// <param name="e">Arguments to the event</param>
		private void UltraCheckEditorAddSpinButtonCheckedChanged( object sender, System.EventArgs e )
		{
			// This flips between Always and OnMouseEnter and ignores the check box state. Any
			// starting value other than Always becomes Always on the first change.
			this.ultraCurrencyEditor.SpinButtonDisplayStyle = this.ultraCurrencyEditor.SpinButtonDisplayStyle != Infragistics.Win.ButtonDisplayStyle.Always
				? Infragistics.Win.ButtonDisplayStyle.Always
				: Infragistics.Win.ButtonDisplayStyle.OnMouseEnter;

			this.ultraDateTimeEditor.SpinButtonDisplayStyle = this.ultraDateTimeEditor.SpinButtonDisplayStyle != Infragistics.Win.ButtonDisplayStyle.Always
				? Infragistics.Win.ButtonDisplayStyle.Always
				: Infragistics.Win.ButtonDisplayStyle.OnMouseEnter;

			// UltraMaskedEdit uses the SpinButtonDisplayStyle enum (None or OnRight) rather than
			// ButtonDisplayStyle, so its test is turned around. None gives OnRight, and anything
			// else gives None.
			this.ultraMaskedEdit.SpinButtonDisplayStyle = this.ultraMaskedEdit.SpinButtonDisplayStyle == Infragistics.Win.SpinButtonDisplayStyle.None
				? Infragistics.Win.SpinButtonDisplayStyle.OnRight
				: Infragistics.Win.SpinButtonDisplayStyle.None;

			// This follows the same Always / OnMouseEnter toggle as the currency and date-time
			// editors.
			this.ultraNumericEditor.SpinButtonDisplayStyle = this.ultraNumericEditor.SpinButtonDisplayStyle != Infragistics.Win.ButtonDisplayStyle.Always
				? Infragistics.Win.ButtonDisplayStyle.Always
				: Infragistics.Win.ButtonDisplayStyle.OnMouseEnter;

			//NOTE: There is no SpinButtonDisplayStyle for UltraCombo
		}

		/// <summary>
		///   When UltraOptionSet is touched, we will change UltraLabel forecolor.
		/// </summary>
		/// <param name="sender">Form object that fired this event</param>
		/// <param name="e">Arguments to the event</param>
		private void UltraOptionSetValueChanged( object sender, EventArgs e )
		{
			// Only the exact DataValue "Red" gives red. Any other value, including "Blue", gives
			// blue.
			this.ultraLabel_UltraOptionSet.ForeColor = this.ultraOptionSet.CheckedItem.DataValue.ToString() == "Red"
				? System.Drawing.Color.Red
				: System.Drawing.Color.Blue;
		}

		/// <summary>
		///   When an item in UltraFontNameEditor is selected, the UltraLabel font will be changed in the Appearance.
		/// </summary>
		/// <param name="sender">Form object that fired this event</param>
		/// <param name="e">Arguments to the event</param>
		private void UltraFontNameEditorValueChanged( object sender, EventArgs e )
		{
			// The editor's value is used as a font name through ToString(), and that name is
			// written into the label's Appearance.
			this.ultraLabel_UltraFontNameEditor.Appearance.FontData.Name = this.ultraFontNameEditor.Value.ToString();
		}

		/// <summary>
		///   Event Handler for when the CheckChangeEvent is fired for the Row Filtering 
		///   Checkbox
		/// </summary>
		/// <param name="sender">Form object that fired this event</param>
		/// <param name="e">Arguments to the event</param>
		private void UltraCheckEditorRowFilteringCheckedChanged( object sender, System.EventArgs e )
		{
			// Default and False both become True, so the first change always turns filtering on,
			// and the next one sets it to False.
			this.ultraGrid1.DisplayLayout.Override.AllowRowFiltering = this.ultraGrid1.DisplayLayout.Override.AllowRowFiltering
				!= DefaultableBoolean.True
					? DefaultableBoolean.True
					: DefaultableBoolean.False;
		}

		/// <summary>
		///   Event Handler for when the CheckChangeEvent is fired for the Fixed Header
		///   Checkbox
		/// </summary>
		/// <param name="sender">Form object that fired this event</param>
		/// <param name="e">Arguments to the event</param>
		private void UltraCheckEditorEnableFixedHeaderCheckedChanged( object sender, System.EventArgs e )
		{
			this.ultraGrid1.DisplayLayout.UseFixedHeaders = !this.ultraGrid1.DisplayLayout.UseFixedHeaders;
		}

		/// <summary>
		///   Event Handler for when the CheckChangeEvent is fired for the Row Selectors
		///   Checkbox
		/// </summary>
		/// <param name="sender">Form object that fired this event</param>
		/// <param name="e">Arguments to the event</param>
		private void UltraCheckEditorEnableRowSelectorsCheckedChanged( object sender, System.EventArgs e )
		{
			// The check box starts checked, while band 0's RowSelectors is still Default. Because
			// of that, the first uncheck gives False and checking again goes back to Default.
			this.ultraGrid1.DisplayLayout.Bands[ 0 ].Override.RowSelectors =
				this.ultraGrid1.DisplayLayout.Bands[ 0 ].Override.RowSelectors != DefaultableBoolean.Default
					? DefaultableBoolean.Default
					: DefaultableBoolean.False;
		}

		/// <summary>
		///   Event Handler for when the CheckChangeEvent is fired for the Header CheckBox
		///   Checkbox
		/// </summary>
		/// <param name="sender">Form object that fired this event</param>
		/// <param name="e">Arguments to the event</param>
		private void UltraCheckEditorEnableHeaderCheckBoxCheckedChanged( object sender, System.EventArgs e )
		{
			// A second change goes back to Default rather than to a hidden value.
			this.ultraGrid1.DisplayLayout.Override.HeaderCheckBoxVisibility =
				this.ultraGrid1.DisplayLayout.Override.HeaderCheckBoxVisibility != HeaderCheckBoxVisibility.Always
					? HeaderCheckBoxVisibility.Always
					: HeaderCheckBoxVisibility.Default;
		}

		/// <summary>
		///   Event Handler for when the CheckChangeEvent is fired for the Filter Operator 
		///   Checkbox
		/// </summary>
		/// <param name="sender">Form object that fired this event</param>
		/// <param name="e">Arguments to the event</param>
		private void UltraCheckEditorEnableFilterOperatorCheckedChanged( object sender, System.EventArgs e )
		{
			// FilterRow is switched on and off against Default. With Default, the filter UI is
			// left to the grid.
			this.ultraGrid1.DisplayLayout.Override.FilterUIType =
				this.ultraGrid1.DisplayLayout.Override.FilterUIType != FilterUIType.FilterRow
					? FilterUIType.FilterRow
					: FilterUIType.Default;
		}

		/// <summary>
		///   Event Handler for when the CheckChangeEvent is fired for the Enable Column 
		///   Chooser Checkbox
		/// </summary>
		/// <param name="sender">Form object that fired this event</param>
		/// <param name="e">Arguments to the event</param>
		private void UltraCheckEditorEnableColumnChooserCheckedChanged( object sender, System.EventArgs e )
		{
			// Here the test is the other way round from the handlers above. ColumnChooserButton
			// goes back to Default, and every other value becomes ColumnChooserButton.
			this.ultraGrid1.DisplayLayout.Override.RowSelectorHeaderStyle =
				this.ultraGrid1.DisplayLayout.Override.RowSelectorHeaderStyle == RowSelectorHeaderStyle.ColumnChooserButton
					? RowSelectorHeaderStyle.Default
					: RowSelectorHeaderStyle.ColumnChooserButton;
		}

		/// <summary>
		///   Event Handler for when the CheckChangeEvent is fired for the Enable Column 
		///   Swapping Checkbox.
		/// </summary>
		/// <param name="sender">Form object that fired this event</param>
		/// <param name="e">Arguments to the event</param>
		private void UltraCheckEditorEnableColumnSwappingCheckedChanged( object sender, System.EventArgs e )
		{
			this.ultraGrid1.DisplayLayout.Override.AllowColSwapping =
				this.ultraGrid1.DisplayLayout.Override.AllowColSwapping != AllowColSwapping.WithinBand
					? AllowColSwapping.WithinBand
					: AllowColSwapping.Default;
		}

		/// <summary>
		///   Event Handler for when the CheckChangeEvent is fired for the Expansion Indicator 
		///   Checkbox
		/// </summary>
		/// <param name="sender">Form object that fired this event</param>
		/// <param name="e">Arguments to the event</param>
		private void UltraCheckEditorExpansionIndicatorCheckedChanged( object sender, System.EventArgs e )
		{
			// This toggles between Always and Never, so once the first change has run, the value
			// never goes back to Default.
			this.ultraGrid1.DisplayLayout.Override.ExpansionIndicator =
				this.ultraGrid1.DisplayLayout.Override.ExpansionIndicator != ShowExpansionIndicator.Always
					? ShowExpansionIndicator.Always
					: ShowExpansionIndicator.Never;
		}

		/// <summary>
		///   Event Handler for when the CheckChangeEvent is fired for the Row Selector Edit 
		///   Template Checkbox
		/// </summary>
		/// <param name="sender">Form object that fired this event</param>
		/// <param name="e">Arguments to the event</param>
		private void UltraCheckEditorRowSelectorEditTemplateCheckedChanged( object sender, System.EventArgs e )
		{
			// RowSelector goes to None, and every other value, including the starting one, becomes
			// RowSelector.
			this.ultraGrid1.DisplayLayout.Override.RowEditTemplateUIType =
				this.ultraGrid1.DisplayLayout.Override.RowEditTemplateUIType ==
					RowEditTemplateUIType.RowSelector
						? RowEditTemplateUIType.None
						: RowEditTemplateUIType.RowSelector;
		}

		/// <summary>
		///   Event Handler for when the CheckChangeEvent is fired for the Switch to Card
		///   View Checkbox
		/// </summary>
		/// <param name="sender">Form object that fired this event</param>
		/// <param name="e">Arguments to the event</param>
		private void UltraCheckEditorSwitchToCardViewCheckedChanged( object sender, System.EventArgs e )
		{
			// Only band 0 switches to card view. The grid's layout defines a single band,
			// "TestDataItem".
			this.ultraGrid1.DisplayLayout.Bands[ 0 ].CardView = !this.ultraGrid1.DisplayLayout.Bands[ 0 ].CardView;
		}

		/// <summary>
		///   Event Handler for when the ValueChanged is fired for the Fixed Row Indicator 
		///   ComboBox.
		/// </summary>
		/// <param name="sender">Form object that fired this event</param>
		/// <param name="e">Arguments to the event</param>
		private void UltraComboEditorFixedRowIndicatorValueChanged( object sender, System.EventArgs e )
		{
			UltraComboEditor comboEditor = this.ultraComboEditor_FixedRowIndicator;

			// Make sure it's not null.
			if ( comboEditor == null || comboEditor.SelectedItem == null ) return;

			// The selected index is cast straight to the enum, so the combo order Default, None,
			// Button (0, 1, 2) has to match the FixedRowIndicator values. Reordering the items
			// changes which indicator each one picks.
			this.ultraGrid1.DisplayLayout.Override.FixedRowIndicator =
				(FixedRowIndicator) comboEditor.SelectedIndex;
		}

		/// <summary>
		///   Event Handler for when the ValueChanged is fired for the Card View Style 
		///   ComboBox.
		/// </summary>
		/// <param name="sender">Form object that fired this event</param>
		/// <param name="e">Arguments to the event</param>
		private void UltraComboEditorSelectCardViewStyleValueChanged( object sender, System.EventArgs e )
		{
			UltraComboEditor comboEditor = this.ultraComboEditor_SelectCardViewStyle;

			// Make sure it's not null.
			if ( comboEditor == null ) return;

			// Assign the CardSettings.Style property based on the selected index of the 
			// ComboBox which corresponds to the same index as the CardSettings.Style enum value 
			// 0=MergedLabels, 1=StandardLabels, 2=VariableHeight, 3=Compressed
			this.ultraGrid1.DisplayLayout.Bands[ 0 ].CardSettings.Style =
				(CardStyle) comboEditor.SelectedIndex;
		}

		/// <summary>
		///   Event Handler for when the ValueChanged is fired for the Enable Summaries 
		///   ComboBox.
		/// </summary>
		/// <param name="sender">Form object that fired this event</param>
		/// <param name="e">Arguments to the event</param>
		private void UltraComboEditorEnableSummaryValueChanged( object sender, System.EventArgs e )
		{
			UltraComboEditor comboEditor = this.ultraComboEditor_EnableSummary;

			// Make sure it's not null.
			if ( comboEditor == null ) return;

			// Assign the AllowRowSummaries property based on the selected index of the ComboBox
			// which corresponds to the same index as the AllowRowSummaries enum value 
			// 0=Default, 1=True, 2=False, 3=BasedOnDataType, 4=SingleSummary, 
			// 5=SingleSummaryBasedOnDataType
			this.ultraGrid1.DisplayLayout.Override.AllowRowSummaries =
				(AllowRowSummaries) comboEditor.SelectedIndex;
		}

		/// <summary>
		///   Click event for the Enable/Disable touch-support button.
		/// </summary>
		/// <param name="sender"></param>
		/// <param name="e"></param>
		private void BtnEnableTouchClick(object sender, EventArgs e)
		{
			// Enabled is flipped before the caption is chosen, so the text is picked from the new
			// state. The button then shows the action its next click will perform: "Disable" while
			// touch is on and "Enable" while it is off.
			ultraTouchProvider1.Enabled = !ultraTouchProvider1.Enabled;

			btnEnableTouch.Text
				= ultraTouchProvider1.Enabled
					? Properties.Resources.Button_Disable_Touch
					: Properties.Resources.Button_Enable_Touch;
		}
		#endregion

		#endregion // Methods

	}
}
