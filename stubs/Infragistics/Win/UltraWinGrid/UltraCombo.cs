// Stand-in for the vendor control library (not its code): a combo whose list is a grid: keeps its data source, members and value, raises ValueChanged when the value changes.
using System;
using System.ComponentModel;

namespace Infragistics.Win.UltraWinGrid
{
	public class UltraCombo : UltraDropDownBase, ISupportInitialize
	{
		private object value;

		public event EventHandler ValueChanged;
		public event EventHandler<RowSelectedEventArgs> RowSelected;
		public event EventHandler<Infragistics.Win.UltraWinEditors.ValidationErrorEventArgs> ItemNotInList;
		public event EventHandler<Infragistics.Win.UltraWinEditors.SpinButtonClickEventArgs> EditorSpinButtonClick;
		public event EventHandler<Infragistics.Win.UltraWinEditors.EditorButtonEventArgs> EditorButtonClick;
		public event EventHandler<Infragistics.Win.UltraWinEditors.BeforeEditorButtonDropDownEventArgs> BeforeEditorButtonDropDown;
		public event EventHandler<Infragistics.Win.UltraWinEditors.BeforeCheckStateChangedEventArgs> BeforeEditorButtonCheckStateChanged;

		public object Value
		{
			get { return this.value; }
			set
			{
				if (object.Equals(this.value, value))
					return;
				this.value = value;
				if (this.ValueChanged != null)
					this.ValueChanged(this, EventArgs.Empty);
			}
		}

		public object DataSource { get; set; }
		public string DisplayMember { get; set; }
		public string ValueMember { get; set; }
		public Infragistics.Win.AutoCompleteMode AutoCompleteMode { get; set; }

		public void BeginInit()
		{
		}

		public void EndInit()
		{
		}
	}
}
