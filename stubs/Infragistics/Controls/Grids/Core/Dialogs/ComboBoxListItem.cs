// Stand-in for the vendor control library (not its code): a value and the text shown for it in a dialog's combo box.
using System.ComponentModel;

namespace Infragistics.Controls.Grids.Core.Dialogs
{
	public class ComboBoxListItem : INotifyPropertyChanged
	{
		private object dataValue;
		private string displayText;

		public ComboBoxListItem(object dataValue, string displayText)
		{
			this.dataValue = dataValue;
			this.displayText = displayText;
		}

		public event PropertyChangedEventHandler PropertyChanged;

		public object DataValue
		{
			get { return this.dataValue; }
			set { this.dataValue = value; this.OnPropertyChanged("DataValue"); }
		}

		public string DisplayText
		{
			get { return this.displayText; }
			set { this.displayText = value; this.OnPropertyChanged("DisplayText"); }
		}

		public override string ToString()
		{
			return this.displayText;
		}

		private void OnPropertyChanged(string propertyName)
		{
			if (this.PropertyChanged != null)
				this.PropertyChanged(this, new PropertyChangedEventArgs(propertyName));
		}
	}
}
