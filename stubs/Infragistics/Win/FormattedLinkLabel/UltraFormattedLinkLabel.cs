// Stand-in for the vendor control library (not its code): a label showing formatted text (its markup left out) whose links raise LinkClicked; a click on it counts as a click on its link, which is then opened.
using System;
using System.ComponentModel;
using System.Diagnostics;
using System.Drawing;
using System.IO;
using System.Net;
using System.Text.RegularExpressions;
using System.Windows.Forms;

namespace Infragistics.Win.FormattedLinkLabel
{
	public class UltraFormattedLinkLabel : Label
	{
		public TreatValueAs TreatValueAs { get; set; }
		/// <summary>The name of the style set of the loaded style library the label takes its look from.</summary>
		public string StyleSetName { get; set; }
		public Infragistics.Win.UltraWinEditors.EditorButtonsCollection ButtonsRight { get; } = new Infragistics.Win.UltraWinEditors.EditorButtonsCollection();
		public Infragistics.Win.DefaultableBoolean UseOsThemes { get; set; }
		private object value;

		public event LinkClickedEventHandler LinkClicked;

		/// <summary>The formatted text; its text without the markup (a line break for each &lt;br/&gt;) shows as the label's Text.</summary>
		public object Value
		{
			get { return this.value; }
			set
			{
				this.value = value;
				this.Text = PlainText(value == null ? string.Empty : value.ToString());
			}
		}

		/// <summary>The markup's text without its tags (a line break for each &lt;br/&gt;).</summary>
		internal static string PlainText(string markup)
		{
			return WebUtility.HtmlDecode(Regex.Replace(Regex.Replace(markup ?? string.Empty, @"<br\s*/?>", Environment.NewLine, RegexOptions.IgnoreCase), "<[^>]*>", string.Empty));
		}

		/// <summary>The target of the markup's link (&lt;a href="..."&gt;), or null.</summary>
		internal static string LinkTarget(string markup)
		{
			Match link = Regex.Match(markup ?? string.Empty, "<a\\s[^>]*href\\s*=\\s*[\"']([^\"']*)[\"']", RegexOptions.IgnoreCase);
			return link.Success ? WebUtility.HtmlDecode(link.Groups[1].Value) : null;
		}

		/// <summary>The target of the value's link (&lt;a href="..."&gt;), or null.</summary>
		private string LinkRef
		{
			get { return LinkTarget(this.value == null ? string.Empty : this.value.ToString()); }
		}

		/// <summary>The label's padding is a horizontal and vertical extent.</summary>
		public new Size Padding { get; set; }

		/// <summary>Raises LinkClicked, then opens the link's target (a program starts, a document or address opens in
		/// its application) unless a handler cleared OpenLink. A target that can't be opened here is left alone.</summary>
		protected override void OnClick(EventArgs e)
		{
			base.OnClick(e);
			LinkClickedEventArgs args = new LinkClickedEventArgs(this.LinkRef);
			LinkClickedEventHandler handler = this.LinkClicked;
			if (handler != null)
				handler(this, args);
			if (!args.OpenLink || string.IsNullOrEmpty(args.LinkRef))
				return;
			try
			{
				ProcessStartInfo start = new ProcessStartInfo(args.LinkRef);
				if (File.Exists(args.LinkRef))
					start.WorkingDirectory = Path.GetDirectoryName(Path.GetFullPath(args.LinkRef));
				Process.Start(start);
			}
			catch (Win32Exception)
			{
			}
		}
		public Appearance Appearance { get; set; } = new Appearance();
		public Appearance LinkAppearance { get; set; } = new Appearance();
		public Appearance VisitedLinkAppearance { get; set; } = new Appearance();
	}
}
