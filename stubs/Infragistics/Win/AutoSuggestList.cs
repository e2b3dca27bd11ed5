// Stand-in for the vendor control library (not its code): the auto-complete of the combo editors: typing appends the rest of the first
// item that starts with the typed text (Append), and/or lists the items that start with or contain it below the control (Suggest).
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win
{
	/// <summary>
	/// The owner passes its key presses in; the list is a plain list box put on the owner's form under the owner.
	/// With a value list that formats filtered items (unless FormatFilteredItems is False), the matched part of each suggestion is drawn in its highlight appearance.
	/// </summary>
	internal class AutoSuggestList
	{
		private readonly Control owner;
		private readonly Func<IList<string>> texts;
		private readonly Func<AutoCompleteMode> mode;
		private readonly Func<AutoSuggestFilterMode> filter;
		private readonly Func<ValueList> formatList;
		private readonly Action<string, int> setText;
		private ListBox list;
		private string typed = string.Empty;

		/// <param name="setText">Gives the owner its new text and how much of it was typed (the rest is the appended part).</param>
		public AutoSuggestList(Control owner, Func<IList<string>> texts, Func<AutoCompleteMode> mode, Func<AutoSuggestFilterMode> filter, Func<ValueList> formatList, Action<string, int> setText)
		{
			this.owner = owner;
			this.texts = texts;
			this.mode = mode;
			this.filter = filter;
			this.formatList = formatList;
			this.setText = setText;
			owner.LostFocus += (sender, e) =>
			{
				if (!this.HasMouse)
					this.Close();
			};
		}

		private bool Appends
		{
			get { return this.mode() == AutoCompleteMode.Append || this.mode() == AutoCompleteMode.SuggestAppend; }
		}

		private bool Suggests
		{
			get { return this.mode() == AutoCompleteMode.Suggest || this.mode() == AutoCompleteMode.SuggestAppend; }
		}

		/// <summary>Whether the mode completes at all (Default and None leave typing to the control).</summary>
		public bool Active
		{
			get { return this.Appends || this.Suggests; }
		}

		public bool IsShown
		{
			get { return this.list != null && this.list.Visible; }
		}

		/// <summary>Whether the mouse is over the shown list (a click there picks, it doesn't leave the owner).</summary>
		public bool HasMouse
		{
			get { return this.IsShown && this.list.Parent != null && this.list.Bounds.Contains(this.list.Parent.PointToClient(Control.MousePosition)); }
		}

		/// <summary>A typed character or backspace, with the owner's text and selection: makes the new text, completes it and suggests.</summary>
		public bool KeyPress(char c, string text, int selectionStart, int selectionLength)
		{
			if (!this.Active || (c != '\b' && char.IsControl(c)))
				return false;
			text = text ?? string.Empty;
			selectionStart = Math.Max(0, Math.Min(selectionStart, text.Length));
			selectionLength = Math.Max(0, Math.Min(selectionLength, text.Length - selectionStart));
			string before = text.Substring(0, selectionStart);
			string after = text.Substring(selectionStart + selectionLength);
			if (c == '\b')
			{
				// Backspace removes the selection (an appended part) or the character before the caret, and appends nothing.
				if (selectionLength == 0 && before.Length > 0)
					before = before.Substring(0, before.Length - 1);
				this.typed = before + after;
				this.setText(this.typed, before.Length);
				this.Suggest();
				return true;
			}
			this.typed = before + c + after;
			string completed = this.typed;
			if (this.Appends && after.Length == 0 && this.typed.Length > 0)
				foreach (string item in this.texts())
					if (item != null && item.StartsWith(this.typed, StringComparison.CurrentCultureIgnoreCase))
					{
						completed = this.typed + item.Substring(this.typed.Length);
						break;
					}
			this.setText(completed, before.Length + 1);
			this.Suggest();
			return true;
		}

		/// <summary>Up and Down move in the shown list (the marked item's text goes into the owner, the list stays open), Enter picks, Escape closes.</summary>
		public bool KeyDown(Keys key)
		{
			if (!this.IsShown)
				return false;
			switch (key)
			{
				case Keys.Down:
					this.Mark(Math.Min(this.list.Items.Count - 1, this.list.SelectedIndex + 1));
					return true;
				case Keys.Up:
					this.Mark(Math.Max(0, this.list.SelectedIndex - 1));
					return true;
				case Keys.Enter:
					if (this.list.SelectedIndex >= 0)
						this.Pick((string)this.list.SelectedItem);
					this.Close();
					return true;
				case Keys.Escape:
					this.Close();
					return true;
			}
			return false;
		}

		/// <summary>A wheel turn while the list shows scrolls its items (false where it isn't shown).</summary>
		public bool Wheel(int delta)
		{
			if (!this.IsShown)
				return false;
			this.list.TopIndex = Math.Max(0, this.list.TopIndex - delta / 120 * SystemInformation.MouseWheelScrollLines);
			return true;
		}

		public void Close()
		{
			if (this.list != null)
				this.list.Visible = false;
		}

		/// <summary>Takes the list off the form (for an owner that goes away, as a grid cell's edit control does).</summary>
		public void Remove()
		{
			if (this.list == null)
				return;
			if (this.list.Parent != null)
				this.list.Parent.Controls.Remove(this.list);
			this.list.Dispose();
			this.list = null;
		}

		/// <summary>Marks the item and gives the owner its text; the typed text still filters and highlights the list.</summary>
		private void Mark(int index)
		{
			this.list.SelectedIndex = index;
			string text = (string)this.list.SelectedItem;
			this.setText(text, text.Length);
		}

		private void Pick(string text)
		{
			this.typed = text;
			this.setText(text, text.Length);
		}

		/// <summary>The items that start with (Default, StartsWith) or contain (Contains) the typed text, listed under the owner.</summary>
		private void Suggest()
		{
			if (!this.Suggests || this.typed.Length == 0)
			{
				this.Close();
				return;
			}
			List<string> matches = new List<string>();
			foreach (string item in this.texts())
				if (item != null && this.Match(item) >= 0)
					matches.Add(item);
			Form form = this.owner.FindForm();
			if (matches.Count == 0 || form == null)
			{
				this.Close();
				return;
			}
			if (this.list == null)
			{
				this.list = new ListBox { DrawMode = DrawMode.OwnerDrawFixed, TabStop = false, IntegralHeight = false };
				this.list.DrawItem += this.DrawItem;
				this.list.MouseDown += (sender, e) =>
				{
					int index = this.list.IndexFromPoint(e.Location);
					if (index >= 0)
						this.Pick((string)this.list.Items[index]);
					this.Close();
					this.owner.Focus();
				};
			}
			if (this.list.Parent != form)
				form.Controls.Add(this.list);
			this.list.Font = this.owner.Font;
			this.list.ItemHeight = this.owner.Font.Height + 2;
			this.list.Items.Clear();
			this.list.Items.AddRange(matches.ToArray());
			Point at = form.PointToClient(this.owner.PointToScreen(new Point(0, this.owner.Height)));
			int height = Math.Min(8, matches.Count) * this.list.ItemHeight + 4;
			this.list.Bounds = new Rectangle(at.X, at.Y, Math.Max(this.owner.Width, 120), Math.Min(height, Math.Max(this.list.ItemHeight + 4, form.ClientSize.Height - at.Y)));
			this.list.Visible = true;
			this.list.BringToFront();
		}

		/// <summary>Where the typed text is found in the item (-1 if the item does not match).</summary>
		private int Match(string item)
		{
			if (this.filter() == AutoSuggestFilterMode.Contains)
				return item.IndexOf(this.typed, StringComparison.CurrentCultureIgnoreCase);
			return item.StartsWith(this.typed, StringComparison.CurrentCultureIgnoreCase) ? 0 : -1;
		}

		/// <summary>The item's text; with FormatFilteredItems the matched part in the list's highlight appearance.</summary>
		private void DrawItem(object sender, DrawItemEventArgs e)
		{
			if (e.Index < 0)
				return;
			e.DrawBackground();
			string text = (string)this.list.Items[e.Index];
			bool selected = (e.State & DrawItemState.Selected) != 0;
			Color fore = selected ? SystemColors.HighlightText : this.list.ForeColor;
			ValueList format = this.formatList == null ? null : this.formatList();
			int at = this.Match(text);
			TextFormatFlags flags = TextFormatFlags.NoPadding | TextFormatFlags.VerticalCenter | TextFormatFlags.SingleLine;
			if (format == null || format.FormatFilteredItems == DefaultableBoolean.False || at < 0)
			{
				TextRenderer.DrawText(e.Graphics, text, e.Font, e.Bounds, fore, flags);
				return;
			}
			// In the selected item, what the selected appearance sets goes before the highlight appearance.
			Appearance highlight = format.AutoSuggestHighlightAppearance;
			Appearance chosen = selected ? format.AutoSuggestHighlightSelectedAppearance : highlight;
			Color highlightBack = !chosen.BackColor.IsEmpty ? chosen.BackColor : highlight.BackColor;
			Color highlightFore = !chosen.ForeColor.IsEmpty ? chosen.ForeColor : highlight.ForeColor;
			string[] parts = { text.Substring(0, at), text.Substring(at, this.typed.Length), text.Substring(at + this.typed.Length) };
			int x = e.Bounds.X + 2;
			for (int i = 0; i < 3; i++)
			{
				using (Font font = i == 1 ? HighlightFont(e.Font, highlight.FontData, chosen.FontData) : (Font)e.Font.Clone())
				{
					Size size = TextRenderer.MeasureText(e.Graphics, parts[i], font, e.Bounds.Size, flags);
					Rectangle bounds = new Rectangle(x, e.Bounds.Y, size.Width, e.Bounds.Height);
					if (i == 1 && !highlightBack.IsEmpty)
						using (Brush back = new SolidBrush(highlightBack))
							e.Graphics.FillRectangle(back, bounds);
					TextRenderer.DrawText(e.Graphics, parts[i], font, bounds, i == 1 && !highlightFore.IsEmpty ? highlightFore : fore, flags);
					x += size.Width;
				}
			}
		}

		/// <summary>The font with the styles the font data (each in turn) turn on or off.</summary>
		private static Font HighlightFont(Font font, params FontData[] datas)
		{
			FontStyle style = font.Style;
			foreach (FontData data in datas)
			{
				style = Apply(style, FontStyle.Bold, data.Bold);
				style = Apply(style, FontStyle.Italic, data.Italic);
				style = Apply(style, FontStyle.Underline, data.Underline);
				style = Apply(style, FontStyle.Strikeout, data.Strikeout);
			}
			return new Font(font, style);
		}

		private static FontStyle Apply(FontStyle style, FontStyle flag, DefaultableBoolean value)
		{
			return value == DefaultableBoolean.True ? style | flag : value == DefaultableBoolean.False ? style & ~flag : style;
		}
	}
}
