// Stand-in for the vendor control library (not its code): a message exchanged with the diagnostics web service.
namespace Infragistics.Diagnostics
{
	public class Message
	{
		public MessageTypes MessageType { get; set; }
		public string ContentType { get; set; }
		public string[] Text { get; set; }
	}
}
