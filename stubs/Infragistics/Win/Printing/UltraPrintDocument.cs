// Stand-in for the vendor control library (not its code): a print document of the library (a plain print document that can also print its pages to images for a preview).
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Printing;

namespace Infragistics.Win.Printing
{
	public class UltraPrintDocument : PrintDocument
	{
		/// <summary>Tokens a header, footer or legend text may hold; printing puts the value in their place.</summary>
		public const string DatePrintedToken = "[Date Printed]";
		public const string PageNumberToken = "[Page #]";
		public const string TimePrintedToken = "[Time Printed]";
		public const string TotalPagesToken = "[Total Pages]";
		public const string UserNameToken = "[User Name]";

		public UltraPrintDocument()
		{
		}

		public UltraPrintDocument(System.ComponentModel.IContainer container)
		{
			if (container != null)
				container.Add(this);
		}

		/// <summary>
		/// Prints the pages to images, as a preview does (no printer is needed): BeginPrint, then PrintPage on a white A4 page
		/// (hundredths of an inch, DefaultPageSettings' margins; on its side where DefaultPageSettings.Landscape) while pages follow, then EndPrint.
		/// With PrintRange SomePages only the pages FromPage to ToPage are kept.
		/// </summary>
		internal List<Image> PrintToImages()
		{
			List<Image> pages = new List<Image>();
			PrintEventArgs args = new PrintEventArgs();
			this.OnBeginPrint(args);
			if (args.Cancel)
				return pages;
			Rectangle pageBounds = this.Landscape ? new Rectangle(0, 0, 1169, 827) : new Rectangle(0, 0, 827, 1169);
			System.Drawing.Printing.Margins margins = this.PageMargins;
			Rectangle marginBounds = new Rectangle(margins.Left, margins.Top, pageBounds.Width - margins.Left - margins.Right, pageBounds.Height - margins.Top - margins.Bottom);
			bool someOnly = this.PrinterSettings.PrintRange == PrintRange.SomePages;
			bool more = true;
			for (int number = 1; more && !(someOnly && number > this.PrinterSettings.ToPage); number++)
			{
				Bitmap page = new Bitmap(pageBounds.Width, pageBounds.Height);
				using (Graphics graphics = Graphics.FromImage(page))
				{
					graphics.Clear(Color.White);
					PrintPageEventArgs e = new PrintPageEventArgs(graphics, marginBounds, pageBounds, this.DefaultPageSettings);
					this.OnPrintPage(e);
					more = e.HasMorePages && !e.Cancel;
				}
				if (someOnly && number < this.PrinterSettings.FromPage)
					page.Dispose();
				else
					pages.Add(page);
			}
			this.OnEndPrint(new PrintEventArgs());
			return pages;
		}

		/// <summary>DefaultPageSettings.Landscape; Mono's getter throws where no printer is installed, so there the value its setter kept is read.</summary>
		internal bool Landscape
		{
			get { return this.PageSetting(settings => settings.Landscape, "landscape", false); }
		}

		/// <summary>DefaultPageSettings.Margins (read as Landscape is).</summary>
		internal System.Drawing.Printing.Margins PageMargins
		{
			get { return this.PageSetting(settings => settings.Margins, "margins", new System.Drawing.Printing.Margins()); }
		}

		private T PageSetting<T>(System.Func<PageSettings, T> get, string field, T otherwise)
		{
			try
			{
				return get(this.DefaultPageSettings);
			}
			catch (InvalidPrinterException)
			{
				System.Reflection.FieldInfo kept = typeof(PageSettings).GetField(field, System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic);
				object value = kept == null ? null : kept.GetValue(this.DefaultPageSettings);
				return value is T ? (T)value : otherwise;
			}
		}
	}
}
