// Stand-in for the vendor control library (not its code): what a report tells its callback while it loads a report file.
namespace Infragistics.Documents.Reports.Report.Callback
{
	public interface ICallback
	{
		void OnStart();
		void OnText(Text.IText text);
		void OnEnd();
	}
}
