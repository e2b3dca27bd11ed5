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
		/// (hundredths of an inch, one-inch margins; on its side where DefaultPageSettings.Landscape) while pages follow, then EndPrint.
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
			Rectangle marginBounds = new Rectangle(100, 100, pageBounds.Width - 200, pageBounds.Height - 200);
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
		private bool Landscape
		{
			get
			{
				try
				{
					return this.DefaultPageSettings.Landscape;
				}
				catch (InvalidPrinterException)
				{
					System.Reflection.FieldInfo kept = typeof(PageSettings).GetField("landscape", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic);
					return kept != null && true.Equals(kept.GetValue(this.DefaultPageSettings));
				}
			}
		}
	}
}
