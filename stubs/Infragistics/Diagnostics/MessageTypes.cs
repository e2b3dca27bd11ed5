// Stand-in for the vendor control library (not its code): kinds of message exchanged with the diagnostics web service.
namespace Infragistics.Diagnostics
{
	public enum MessageTypes
	{
		Request,
		ResponseSuccess
	}
}
