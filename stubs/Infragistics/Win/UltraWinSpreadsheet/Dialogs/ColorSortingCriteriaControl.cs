// Stand-in for the vendor control library (not its code): a sort level's color (or icon) and its place (on top or bottom).
using System;
using System.Windows.Forms;
using Infragistics.Controls.Grids.Core.Dialogs;
using Infragistics.Controls.Grids.Dialogs;

namespace Infragistics.Win.UltraWinSpreadsheet.Dialogs
{
	internal class ColorSortingCriteriaControl : UserControl
	{
		private readonly SortDialogViewModel sortDialogViewModel;
		private readonly ComboBox cboColor = new ComboBox();
		private readonly ComboBox cboPosition = new ComboBox();
		private SortConditionWrapper sortConditionWrapper;

		public ColorSortingCriteriaControl(UltraSpreadsheet spreadsheet, SortDialogViewModel sortDialogViewModel)
		{
			this.sortDialogViewModel = sortDialogViewModel;

			this.cboColor.Name = "cboColor";
			this.cboColor.Dock = DockStyle.Fill;
			this.cboColor.DropDownStyle = ComboBoxStyle.DropDownList;
			this.cboPosition.Name = "cboPosition";
			this.cboPosition.Dock = DockStyle.Right;
			this.cboPosition.DropDownStyle = ComboBoxStyle.DropDownList;
			this.Controls.Add(this.cboColor);
			this.Controls.Add(this.cboPosition);
		}

		// Binds the combo boxes to the level's colors and the positions, and writes picks back to the level.
		public void PopulateInitialValues(SortConditionWrapper sortConditionWrapper)
		{
			this.sortConditionWrapper = sortConditionWrapper;

			this.cboColor.BindingContext = new BindingContext();
			this.cboColor.DisplayMember = "DisplayText";
			this.cboColor.ValueMember = "DataValue";
			this.cboColor.DataSource = sortConditionWrapper.ColorSortingCriteriaListItems;
			if (sortConditionWrapper.ColorValue != null)
				this.cboColor.SelectedValue = sortConditionWrapper.ColorValue;

			this.cboPosition.BindingContext = new BindingContext();
			this.cboPosition.DisplayMember = "DisplayText";
			this.cboPosition.ValueMember = "DataValue";
			this.cboPosition.DataSource = this.sortDialogViewModel.ColorSortDirectionListItems;
			this.cboPosition.SelectedValue = sortConditionWrapper.SortDirection;

			this.cboColor.SelectedValueChanged += this.cboColor_SelectedValueChanged;
			this.cboPosition.SelectedValueChanged += this.cboPosition_SelectedValueChanged;
		}

		private void cboColor_SelectedValueChanged(object sender, EventArgs e)
		{
			if (this.cboColor.SelectedItem != null)
				this.sortConditionWrapper.ColorValue = this.cboColor.SelectedValue;
		}

		private void cboPosition_SelectedValueChanged(object sender, EventArgs e)
		{
			if (this.cboPosition.SelectedValue is SortDirectionWithCustomListOptions)
				this.sortConditionWrapper.SortDirection = (SortDirectionWithCustomListOptions)this.cboPosition.SelectedValue;
		}
	}
}
