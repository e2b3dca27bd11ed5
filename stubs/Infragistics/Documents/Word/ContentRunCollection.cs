// Stand-in for the vendor control library (not its code): the text runs of a Word paragraph.
using System.Collections.ObjectModel;

namespace Infragistics.Documents.Word
{
	public class ContentRunCollection : Collection<string>
	{
		public void AddTextRun(string text)
		{
			this.Add(text);
		}
	}
}
