// Stand-in for the hOOt full-text index library (no registry serves it; only OPERATION.cs of its files is in the first commit): a small file-backed index.
using System;
using System.Collections.Generic;
using System.IO;
using System.IO.Compression;
using System.Text;
using System.Text.RegularExpressions;

namespace hOOt
{
	/// <summary>
	/// Holds documents by file name and finds those whose text matches a query. Queries are
	/// whitespace separated terms; every term must match (AND), a leading '-' excludes (ANDNOT), a
	/// leading '+' is AND. A term is a regular expression in which an unescaped '*' stands for any
	/// run of characters; without a '*' at an end the term must start/end at a word boundary there.
	/// Matching ignores case. The index is saved to indexPath/fileName.idx (gzip when compression).
	/// </summary>
	internal class Hoot
	{
		private readonly string indexFile;
		private readonly bool compression;
		private readonly Dictionary<string, Document> documents = new Dictionary<string, Document>(StringComparer.OrdinalIgnoreCase);

		public Hoot(string indexPath, string fileName, bool compression)
		{
			this.indexFile = Path.Combine(indexPath, fileName + ".idx");
			this.compression = compression;
			this.Load();
		}

		public int DocumentCount
		{
			get { return this.documents.Count; }
		}

		public void Index(Document document, bool recreateExistingDocuments)
		{
			if (!recreateExistingDocuments && this.documents.ContainsKey(document.FileName))
				return;

			this.documents[document.FileName] = document;
		}

		public void OptimizeIndex()
		{
		}

		public IEnumerable<string> FindDocumentFileNames(string query)
		{
			List<KeyValuePair<OPERATION, Regex>> terms = new List<KeyValuePair<OPERATION, Regex>>();
			foreach (string rawTerm in query.ToLowerInvariant().Split((char[])null, StringSplitOptions.RemoveEmptyEntries))
			{
				OPERATION operation = OPERATION.AND;
				string term = rawTerm;
				if (term.StartsWith("-") && term.Length > 1)
				{
					operation = OPERATION.ANDNOT;
					term = term.Substring(1);
				}
				else if (term.StartsWith("+") && term.Length > 1)
				{
					term = term.Substring(1);
				}

				terms.Add(new KeyValuePair<OPERATION, Regex>(operation, new Regex(ToPattern(term), RegexOptions.CultureInvariant)));
			}

			List<string> fileNames = new List<string>();
			if (terms.Count == 0)
				return fileNames;

			foreach (Document document in this.documents.Values)
			{
				string text = document.Text.ToLowerInvariant();
				bool matches = true;
				foreach (KeyValuePair<OPERATION, Regex> term in terms)
				{
					bool found = term.Value.IsMatch(text);
					if (term.Key == OPERATION.ANDNOT ? found : !found)
					{
						matches = false;
						break;
					}
				}

				if (matches)
					fileNames.Add(document.FileName);
			}

			return fileNames;
		}

		private static string ToPattern(string term)
		{
			StringBuilder body = new StringBuilder();
			for (int i = 0; i < term.Length; i++)
			{
				char c = term[i];
				if (c == '\\' && i + 1 < term.Length)
				{
					body.Append(c).Append(term[++i]);
				}
				else if (c == '*')
				{
					body.Append(".*?");
				}
				else
				{
					body.Append(Regex.Escape(c.ToString()));
				}
			}

			string pattern = body.ToString();
			if (!term.StartsWith("*"))
				pattern = @"(?<!\w)" + pattern;
			if (!term.EndsWith("*") || term.EndsWith("\\*"))
				pattern = pattern + @"(?!\w)";
			return pattern;
		}

		public void Save()
		{
			Directory.CreateDirectory(Path.GetDirectoryName(this.indexFile));
			using (Stream file = File.Create(this.indexFile))
			using (Stream stream = this.compression ? (Stream)new GZipStream(file, CompressionMode.Compress) : file)
			using (BinaryWriter writer = new BinaryWriter(stream, Encoding.UTF8))
			{
				writer.Write(this.documents.Count);
				foreach (Document document in this.documents.Values)
				{
					writer.Write(document.FileName);
					writer.Write(document.Text);
				}
			}
		}

		private void Load()
		{
			if (!File.Exists(this.indexFile))
				return;

			using (Stream file = File.OpenRead(this.indexFile))
			using (Stream stream = this.compression ? (Stream)new GZipStream(file, CompressionMode.Decompress) : file)
			using (BinaryReader reader = new BinaryReader(stream, Encoding.UTF8))
			{
				int count = reader.ReadInt32();
				for (int i = 0; i < count; i++)
				{
					Document document = new Document(reader.ReadString(), reader.ReadString());
					this.documents[document.FileName] = document;
				}
			}
		}
	}
}
