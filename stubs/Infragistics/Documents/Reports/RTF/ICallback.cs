// Stand-in for the vendor control library (not its code): what an RTF reader tells its reader while it reads.
namespace Infragistics.Documents.Reports.RTF
{
	public interface ICallback
	{
		void OnStart();
		void OnEnd();
		void OnInfo(Info info);
		void OnKeyword(Keyword keyword);
		void OnChar(char ch);
		void OnImage(Infragistics.Documents.Reports.Graphics.Image image, int width, int height);
	}
}
