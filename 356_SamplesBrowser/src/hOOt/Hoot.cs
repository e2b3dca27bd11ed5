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
	/// A full-text index: each document's words are indexed, and a query is answered from the words,
	/// not by reading the documents again. A word is a run of letters, digits and '_'; each run of
	/// non-blank characters is indexed too, so terms holding punctuation ("a.b(") are found. Queries
	/// are whitespace separated terms; every term must match (AND), a leading '-' excludes (ANDNOT),
	/// a leading '+' is AND. A term matches an indexed word: an unescaped '*' stands for any run of
	/// characters, and without a '*' at an end the term must start/end at a word boundary there.
	/// Matching ignores case. The index is saved to indexPath/fileName.idx (gzip when compression).
	/// </summary>
	internal class Hoot
	{
		private static readonly Regex WordPattern = new Regex(@"\S+", RegexOptions.CultureInvariant);

		private readonly string indexFile;
		private readonly bool compression;
		private readonly Dictionary<string, Document> documents = new Dictionary<string, Document>(StringComparer.OrdinalIgnoreCase);
		// Each indexed word (lowercase) and the documents that hold it, split into the words of word
		// characters only and the runs of non-blank characters.
		private readonly Dictionary<string, HashSet<string>> words = new Dictionary<string, HashSet<string>>(StringComparer.Ordinal);
		private readonly Dictionary<string, HashSet<string>> runs = new Dictionary<string, HashSet<string>>(StringComparer.Ordinal);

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

		/// <summary>Indexes the document's words; the document keeps only its distinct words.</summary>
		public void Index(Document document, bool recreateExistingDocuments)
		{
			Document existing;
			if (this.documents.TryGetValue(document.FileName, out existing))
			{
				if (!recreateExistingDocuments)
					return;
				foreach (string word in existing.Text.Split(' '))
				{
					Remove(this.words, word, existing.FileName);
					Remove(this.runs, word, existing.FileName);
				}
			}

			HashSet<string> distinct = new HashSet<string>(StringComparer.Ordinal);
			for (Match match = WordPattern.Match(document.Text.ToLowerInvariant()); match.Success; match = match.NextMatch())
			{
				string run = match.Value;
				if (distinct.Add(run))
					Add(IsWord(run) ? this.words : this.runs, run, document.FileName);
				// A run holding punctuation also yields the words in it.
				if (!IsWord(run))
				{
					foreach (Match word in Regex.Matches(run, @"\w+"))
					{
						if (distinct.Add(word.Value))
							Add(this.words, word.Value, document.FileName);
					}
				}
			}

			this.documents[document.FileName] = new Document(document.FileName, string.Join(" ", distinct));
		}

		private static bool IsWord(string text)
		{
			foreach (char c in text)
			{
				if (!char.IsLetterOrDigit(c) && c != '_')
					return false;
			}
			return true;
		}

		private static void Add(Dictionary<string, HashSet<string>> index, string word, string fileName)
		{
			HashSet<string> fileNames;
			if (!index.TryGetValue(word, out fileNames))
				index[word] = fileNames = new HashSet<string>(StringComparer.OrdinalIgnoreCase);
			fileNames.Add(fileName);
		}

		private static void Remove(Dictionary<string, HashSet<string>> index, string word, string fileName)
		{
			HashSet<string> fileNames;
			if (index.TryGetValue(word, out fileNames) && fileNames.Remove(fileName) && fileNames.Count == 0)
				index.Remove(word);
		}

		public void OptimizeIndex()
		{
		}

		public IEnumerable<string> FindDocumentFileNames(string query)
		{
			HashSet<string> result = null;
			List<HashSet<string>> excluded = new List<HashSet<string>>();
			bool anyTerm = false;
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

				anyTerm = true;
				HashSet<string> found = this.FindTerm(term);
				if (operation == OPERATION.ANDNOT)
					excluded.Add(found);
				else if (result == null)
					result = found;
				else
					result.IntersectWith(found);
			}

			if (!anyTerm)
				return new List<string>();
			if (result == null)
				result = new HashSet<string>(this.documents.Keys, StringComparer.OrdinalIgnoreCase);
			foreach (HashSet<string> found in excluded)
				result.ExceptWith(found);
			return new List<string>(result);
		}

		/// <summary>The documents holding an indexed word that the term matches.</summary>
		private HashSet<string> FindTerm(string term)
		{
			// The term's characters without its escapes and '*'s tell which words it can match.
			StringBuilder literal = new StringBuilder();
			bool innerStar = false;
			for (int i = 0; i < term.Length; i++)
			{
				if (term[i] == '\\' && i + 1 < term.Length)
					literal.Append(term[++i]);
				else if (term[i] == '*')
					innerStar |= i > 0 && i < term.Length - 1;
				else
					literal.Append(term[i]);
			}

			string text = literal.ToString();
			Dictionary<string, HashSet<string>> index = IsWord(text) ? this.words : this.runs;
			bool starStart = term.StartsWith("*");
			bool starEnd = term.EndsWith("*") && !term.EndsWith("\\*");
			Func<string, bool> matches;
			if (innerStar || (index == this.runs && !(starStart && starEnd)))
			{
				Regex pattern = new Regex(ToPattern(term), RegexOptions.CultureInvariant);
				matches = pattern.IsMatch;
			}
			else if (starStart && starEnd)
				matches = word => word.IndexOf(text, StringComparison.Ordinal) >= 0;
			else if (starStart)
				matches = word => word.EndsWith(text, StringComparison.Ordinal);
			else if (starEnd)
				matches = word => word.StartsWith(text, StringComparison.Ordinal);
			else
				matches = word => word == text;

			HashSet<string> found = new HashSet<string>(StringComparer.OrdinalIgnoreCase);
			foreach (KeyValuePair<string, HashSet<string>> word in index)
			{
				if (matches(word.Key))
					found.UnionWith(word.Value);
			}
			return found;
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
					this.Index(new Document(reader.ReadString(), reader.ReadString()), true);
				}
			}
		}
	}
}
