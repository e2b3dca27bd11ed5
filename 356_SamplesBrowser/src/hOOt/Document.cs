// Stand-in for the hOOt full-text index library (no registry serves it; only OPERATION.cs of its files is in the first commit): a small file-backed index.
using System.IO;

namespace hOOt
{
	/// <summary>
	/// One indexed document: the file it stands for and the text indexed for it.
	/// </summary>
	internal class Document
	{
		public Document(FileInfo fileInfo, string text)
		{
			this.FileName = fileInfo.FullName;
			this.Text = text;
		}

		internal Document(string fileName, string text)
		{
			this.FileName = fileName;
			this.Text = text;
		}

		public string FileName { get; private set; }

		public string Text { get; private set; }
	}
}
