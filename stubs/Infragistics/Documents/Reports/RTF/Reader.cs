// Stand-in for the vendor control library (not its code): reads an RTF file: control words, groups, the font and colour tables and the text, telling its callback.
using System;
using System.Collections.Generic;
using System.IO;
using System.Text;
using System.Text.RegularExpressions;
namespace Infragistics.Documents.Reports.RTF
{
	/// <summary>
	/// Reads the whole stream as text in Encoding.Default and walks it once, saving the character
	/// settings at each '{' and restoring them at '}'. Text outside any destination goes to OnChar;
	/// the font table fills Fonts by its \f numbers and the colour table fills Colors in the order
	/// of each ';'. This stub never calls OnInfo or OnImage and drops the text of info and pict
	/// groups. Control words outside a destination still reach OnKeyword, with symbol 0 unless they
	/// are listed in Symbols.
	/// </summary>
	public class Reader
	{
		private static readonly Dictionary<string, int> Symbols = new Dictionary<string, int> { { "par", 71 }, { "sect", 83 }, { "page", 62 }, { "tx", 103 } };
		private static readonly Regex ControlPattern = new Regex(@"\G\\([a-z]+)(-?\d+)? ?|\G\\'([0-9a-fA-F]{2})|\G\\(.)");
		private readonly string rtf;
		private readonly ICallback callback;
		private Color pendingColor = new Color();

		public Reader(Stream stream, ICallback callback)
		{
			this.rtf = new StreamReader(stream, Encoding.Default).ReadToEnd();
			this.callback = callback;
		}

		public State State { get; } = new State();
		public Dictionary<int, Font> Fonts { get; } = new Dictionary<int, Font>();
		public Dictionary<int, Color> Colors { get; } = new Dictionary<int, Color>();
		public int DefaultFontIndex { get; private set; }
		public int DefaultColorIndex { get; private set; }

		public void Read()
		{
			this.callback.OnStart();
			Stack<Character> groups = new Stack<Character>();
			Stack<string> destinations = new Stack<string>();
			string destination = null;
			int fontIndex = 0;
			int i = 0;
			while (i < this.rtf.Length)
			{
				char c = this.rtf[i];
				if (c == '{')
				{
					groups.Push(this.State.Character.Clone());
					destinations.Push(destination);
					i++;
				}
				else if (c == '}')
				{
					if (groups.Count > 0)
					{
						this.State.Character = groups.Pop();
						this.State.Character.Changed = true;
						this.State.Changed = true;
						destination = destinations.Pop();
					}
					i++;
				}
				else if (c == '\\')
				{
					Match m = ControlPattern.Match(this.rtf, i);
					i += Math.Max(1, m.Length);
					if (m.Groups[3].Success)
						this.Text(destination, (char)Convert.ToInt32(m.Groups[3].Value, 16), ref fontIndex);
					else if (m.Groups[4].Success)
					{
						if (m.Groups[4].Value == "*")
							destination = "*";
						else if ("\\{}".Contains(m.Groups[4].Value))
							this.Text(destination, m.Groups[4].Value[0], ref fontIndex);
					}
					else if (m.Groups[1].Success)
						this.Word(m.Groups[1].Value, m.Groups[2].Success ? int.Parse(m.Groups[2].Value) : (int?)null, ref destination, ref fontIndex);
				}
				else
				{
					if (c != '\r' && c != '\n')
						this.Text(destination, c, ref fontIndex);
					i++;
				}
			}
			this.callback.OnEnd();
		}

		private void Text(string destination, char c, ref int fontIndex)
		{
			if (destination == null)
				this.callback.OnChar(c);
			else if (destination == "colortbl" && c == ';')
			{
				this.Colors[this.Colors.Count] = this.pendingColor;
				this.pendingColor = new Color();
			}
			else if (destination == "fonttbl" && c != ';')
			{
				Font font;
				if (!this.Fonts.TryGetValue(fontIndex, out font))
					this.Fonts[fontIndex] = font = new Font { Name = string.Empty };
				font.Name += c;
			}
		}

		private void Word(string word, int? value, ref string destination, ref int fontIndex)
		{
			Character character = this.State.Character;
			Paragraph paragraph = this.State.Paragraph;
			int n = value ?? 1;
			switch (word)
			{
				case "fonttbl": case "colortbl": case "info": case "stylesheet": case "pict":
					destination = word;
					return;
				case "deff": this.DefaultFontIndex = n; return;
				case "red": this.pendingColor.R = (byte)n; return;
				case "green": this.pendingColor.G = (byte)n; return;
				case "blue": this.pendingColor.B = (byte)n; return;
				case "b": character.Bold = n != 0; break;
				case "i": character.Italic = n != 0; break;
				case "ul": character.Underline = n != 0; break;
				case "ulnone": character.Underline = false; break;
				case "strike": character.Strikeout = n != 0; break;
				case "f":
					if (destination == "fonttbl") { fontIndex = n; return; }
					character.FontIndex = n;
					break;
				case "fs": character.FontSize = n; break;
				case "cf": character.ColorIndex = n; break;
				case "plain": this.State.Character = character = new Character(); break;
				case "ql": paragraph.Alignment = ParagraphAlignment.Left; break;
				case "qr": paragraph.Alignment = ParagraphAlignment.Right; break;
				case "qc": paragraph.Alignment = ParagraphAlignment.Center; break;
				case "qj": paragraph.Alignment = ParagraphAlignment.Justify; break;
				case "fi": paragraph.FirstIndent = n; break;
				case "li": paragraph.LeftIndent = n; break;
				case "ri": paragraph.RightIndent = n; break;
				case "pard": this.State.Paragraph = paragraph = new Paragraph(); break;
				case "tab": if (destination == null) this.callback.OnChar('\t'); return;
				case "line": if (destination == null) this.callback.OnChar('\n'); return;
			}
			character.Changed = true;
			paragraph.Changed = true;
			this.State.Changed = true;
			if (destination != null)
				return;
			int symbol;
			Symbols.TryGetValue(word, out symbol);
			this.callback.OnKeyword(value.HasValue ? new ValueKeyword(word, symbol, value.Value) : new Keyword(word, symbol));
		}
	}
}
