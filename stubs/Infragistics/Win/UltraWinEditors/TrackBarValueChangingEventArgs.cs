// Stand-in for the vendor control library (not its code): the arguments of a track bar's ValueObjectChanging event; the handler may change NewValue or cancel.
using System.ComponentModel;

namespace Infragistics.Win.UltraWinEditors
{
	public class TrackBarValueChangingEventArgs : CancelEventArgs
	{
		public TrackBarValueChangingEventArgs(TrackBarActionSource source, object newValue)
		{
			this.Source = source;
			this.NewValue = newValue;
		}

		public TrackBarActionSource Source { get; private set; }

		/// <summary>The value about to be set; a handler may replace it.</summary>
		public object NewValue { get; set; }
	}
}
