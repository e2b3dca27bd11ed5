// Stand-in for the vendor control library (not its code): how an editor's spin buttons repeat while held (keeps what is set).
namespace Infragistics.Win
{
	public class SpinButtonIntervalSettings
	{
		public bool AccelerationEnabled { get; set; }

		/// <summary>Milliseconds a spin button is held before the spinning speeds up.</summary>
		public int AccelerationThreshold { get; set; }
	}
}
