// Stand-in for the vendor control library (not its code): a file a report keeps its data in while it is built.
using System.IO;

namespace Infragistics.Documents.Reports.Utils
{
	public class FileBuffer
	{
		public FileBuffer(string fileName)
		{
			this.FileName = fileName;
		}

		public string FileName { get; private set; }

		/// <summary>The stand-in keeps report data in memory: closing removes the (empty) buffer file.</summary>
		public void Close()
		{
			if (File.Exists(this.FileName) && new FileInfo(this.FileName).Length == 0)
				File.Delete(this.FileName);
		}
	}
}
