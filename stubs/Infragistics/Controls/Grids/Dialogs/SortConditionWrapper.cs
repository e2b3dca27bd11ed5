// Stand-in for the vendor control library (not its code): one level of the sort dialog, as the dialog edits it.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using Infragistics.Controls.Grids.Core.Dialogs;
using Infragistics.Documents.Excel;
using Infragistics.Documents.Excel.ConditionalFormatting;
using Infragistics.Documents.Excel.Sorting;

namespace Infragistics.Controls.Grids.Dialogs
{
	/// <summary>
	/// Keeps one sort level's choices (what to sort on, an absolute column index, a direction and a
	/// color value) and either reads them from a saved condition or turns them into a new
	/// SortCondition. The column index is stored absolute, and the relative index is that value
	/// minus the view model's GetIndexOffset, so it moves when that offset moves. Setting the
	/// condition type or a new column calls the view model to refresh the level's direction and
	/// color lists, and the direction list is also filled on its first read. The level's position,
	/// active state and label text all come from the view model's list of wrappers.
	/// </summary>
	internal class SortConditionWrapper : INotifyPropertyChanged
	{
		private readonly SortDialogViewModel viewModel;
		private readonly BindingList<ComboBoxListItem> colorSortingCriteriaListItems = new BindingList<ComboBoxListItem>();
		private BindingList<ComboBoxListItem> sortDirectionsListItems;
		private SpreadsheetSortDialogConditionType sortConditionType;
		private int absoluteColumnIndex;
		private SortDirectionWithCustomListOptions sortDirection;
		private object colorValue;
		private string sortByLabelText;

		// sortCondition is null for a new level, else a saved condition keyed by its relative index;
		// indexFixUp shifts a saved index from the saved sort region to the dialog's data region.
		public SortConditionWrapper(SortDialogViewModel viewModel, object sortCondition, int indexFixUp)
		{
			this.viewModel = viewModel;
			this.absoluteColumnIndex = viewModel.GetIndexOffset();

			if (sortCondition is KeyValuePair<RelativeIndex, SortCondition>)
			{
				KeyValuePair<RelativeIndex, SortCondition> saved = (KeyValuePair<RelativeIndex, SortCondition>)sortCondition;
				this.absoluteColumnIndex += saved.Key.Index + indexFixUp;
				this.ReadCondition(saved.Value);
			}
		}

		public event PropertyChangedEventHandler PropertyChanged;

		public int Index
		{
			get { return this.viewModel.SortConditionWrappers == null ? -1 : this.viewModel.SortConditionWrappers.IndexOf(this); }
		}

		public bool IsActive
		{
			get { return this.viewModel.IsActive(this); }
		}

		// Raised on every set, so the dialog's row shows the controls of the type it was given.
		public SpreadsheetSortDialogConditionType SortConditionType
		{
			get { return this.sortConditionType; }
			set
			{
				this.sortConditionType = value;
				this.OnPropertyChanged("SortConditionType");
				this.viewModel.VerifySortDirectionList(this);
				this.VerifyColorSortingCriteriaListItems();
			}
		}

		public SpreadsheetSortDialogConditionType SortConditionTypeResolved
		{
			get { return this.sortConditionType; }
		}

		public int AbsoluteColumnIndex
		{
			get { return this.absoluteColumnIndex; }
			set
			{
				if (this.absoluteColumnIndex == value)
					return;
				this.absoluteColumnIndex = value;
				this.OnPropertyChanged("AbsoluteColumnIndex");
				this.viewModel.VerifySortDirectionList(this);
				this.VerifyColorSortingCriteriaListItems();
			}
		}

		public int RelativeColumnIndex
		{
			get { return this.absoluteColumnIndex - this.viewModel.GetIndexOffset(); }
		}

		public SortDirectionWithCustomListOptions SortDirection
		{
			get { return this.sortDirection; }
			set
			{
				if (this.sortDirection == value)
					return;
				this.sortDirection = value;
				this.OnPropertyChanged("SortDirection");
			}
		}

		public BindingList<ComboBoxListItem> SortDirectionsListItems
		{
			get
			{
				if (this.sortDirectionsListItems == null)
				{
					this.sortDirectionsListItems = new BindingList<ComboBoxListItem>();
					this.viewModel.VerifySortDirectionList(this);
				}
				return this.sortDirectionsListItems;
			}
		}

		// The colors (fills, font colors or icons) found in the level's column.
		public BindingList<ComboBoxListItem> ColorSortingCriteriaListItems
		{
			get { return this.colorSortingCriteriaListItems; }
		}

		public object ColorValue
		{
			get { return this.colorValue; }
			set
			{
				if (Equals(this.colorValue, value))
					return;
				this.colorValue = value;
				this.OnPropertyChanged("ColorValue");
			}
		}

		public string SortByLabelText
		{
			get { return this.sortByLabelText; }
		}

		internal void SetRelativeColumnIndex(int relativeColumnIndex, bool notify)
		{
			this.AbsoluteColumnIndex = this.viewModel.GetIndexOffset() + relativeColumnIndex;
		}

		// "Sort by" for the first level, "Then by" for the others.
		internal void VerifySortbyLabelText()
		{
			string text = this.Index == 0 ? this.viewModel.SortByText : this.viewModel.ThenByText;
			if (text == this.sortByLabelText)
				return;
			this.sortByLabelText = text;
			this.OnPropertyChanged("SortByLabelText");
		}

		internal void VerifyColorSortingCriteriaListItems()
		{
			this.viewModel.VerifyColorSortingCriteriaListItems(this);
		}

		internal string GetCustomListDisplayText(bool ascending)
		{
			return this.viewModel.GetResourceString("SortDialog_CustomList");
		}

		internal SortConditionWrapper Clone()
		{
			SortConditionWrapper clone = new SortConditionWrapper(this.viewModel, null, 0);
			clone.sortConditionType = this.sortConditionType;
			clone.absoluteColumnIndex = this.absoluteColumnIndex;
			clone.sortDirection = this.sortDirection;
			clone.colorValue = this.colorValue;
			return clone;
		}

		// The condition the level stands for; a color level without a color (or a custom list) gives an error.
		internal bool TryCreateSortCondition(out SortCondition sortCondition, out SortDialogViewModel.ApplySortErrorInfo errorInfo)
		{
			Infragistics.Documents.Excel.Sorting.SortDirection direction =
				this.sortDirection == SortDirectionWithCustomListOptions.Descending || this.sortDirection == SortDirectionWithCustomListOptions.DescendingCustomList
					? Infragistics.Documents.Excel.Sorting.SortDirection.Descending
					: Infragistics.Documents.Excel.Sorting.SortDirection.Ascending;

			sortCondition = null;
			errorInfo = null;
			string fieldName = null;
			switch (this.sortConditionType)
			{
				case SpreadsheetSortDialogConditionType.OrderedSortCondition:
					sortCondition = new OrderedSortCondition(direction);
					break;
				case SpreadsheetSortDialogConditionType.FillSortCondition:
					if (this.colorValue is CellFill)
						sortCondition = new FillSortCondition((CellFill)this.colorValue, direction);
					else
						fieldName = "Cell Color";
					break;
				case SpreadsheetSortDialogConditionType.FontColorSortCondition:
					if (this.colorValue is WorkbookColorInfo)
						sortCondition = new FontColorSortCondition((WorkbookColorInfo)this.colorValue, direction);
					else
						fieldName = "Font Color";
					break;
				case SpreadsheetSortDialogConditionType.IconSortCondition:
					Tuple<FormatConditionIconSet, int?> icon = this.colorValue as Tuple<FormatConditionIconSet, int?>;
					if (icon != null)
						sortCondition = new IconSortCondition(icon.Item1, icon.Item2 ?? -1, direction);
					else
						fieldName = "Conditional Formatting Icon";
					break;
				default:
					fieldName = "Custom List";
					break;
			}

			if (sortCondition != null)
				return true;
			errorInfo = new SortDialogViewModel.ApplySortErrorInfo(this, fieldName, this.viewModel.GetResourceString("SortDialog_SortConditionError_MissingValue", fieldName));
			return false;
		}

		private void ReadCondition(SortCondition condition)
		{
			this.sortDirection = condition.SortDirection == Infragistics.Documents.Excel.Sorting.SortDirection.Descending
				? SortDirectionWithCustomListOptions.Descending
				: SortDirectionWithCustomListOptions.Ascending;

			if (condition is FillSortCondition)
			{
				this.sortConditionType = SpreadsheetSortDialogConditionType.FillSortCondition;
				this.colorValue = ((FillSortCondition)condition).Fill;
			}
			else if (condition is FontColorSortCondition)
			{
				this.sortConditionType = SpreadsheetSortDialogConditionType.FontColorSortCondition;
				this.colorValue = ((FontColorSortCondition)condition).FontColorInfo;
			}
			else if (condition is IconSortCondition)
			{
				IconSortCondition iconCondition = (IconSortCondition)condition;
				this.sortConditionType = SpreadsheetSortDialogConditionType.IconSortCondition;
				this.colorValue = Tuple.Create(iconCondition.IconSet, iconCondition.IconIndex < 0 ? (int?)null : iconCondition.IconIndex);
			}
			else
			{
				this.sortConditionType = SpreadsheetSortDialogConditionType.OrderedSortCondition;
			}
		}

		private void OnPropertyChanged(string propertyName)
		{
			if (this.PropertyChanged != null)
				this.PropertyChanged(this, new PropertyChangedEventArgs(propertyName));
		}
	}
}
