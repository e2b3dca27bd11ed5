// Stand-in for the vendor control library (not its code): a control that shows its items along a path.
using System;
using System.Drawing;
using System.Globalization;
using System.Linq;
using System.Windows.Forms;
using System.Xml.Linq;
using Infragistics.Win.UltraWinCarousel.Internal;

namespace Infragistics.Win.UltraWinCarousel
{
	public class UltraCarousel : Control, System.ComponentModel.ISupportInitialize
	{
		private readonly Metrics metrics = new Metrics();
		private readonly CarouselItemsCollection items = new CarouselItemsCollection();

		public Metrics Metrics
		{
			get { return this.metrics; }
		}

		public CarouselPath Path { get; set; } = new CarouselPath();

		public CarouselItemsCollection Items
		{
			get { return this.items; }
		}

		public CarouselScrollButtonTypes ScrollButtons { get; set; }
		public bool InvertScrolling { get; set; }
		/// <summary>How thick the path is drawn.</summary>
		public int PathThickness { get; set; }
		public SelectionType SelectionType { get; set; }
		public Orientation ScrollingOrientation { get; set; }

		public void BeginInit()
		{
		}

		public void EndInit()
		{
		}

		/// <summary>A new path of the predefined kind, named by its display text.</summary>
		public static CarouselPath GetPredefinedPath(PredefinedPath path)
		{
			return new CarouselPath(Resources.GetString("PredefinedPath_" + path), new PointF[0], new byte[0]);
		}

		/// <summary>Writes the path (name, item slots, points) and the scrolling settings to an XML file.</summary>
		public void SaveAsXml(string fileName)
		{
			CultureInfo c = CultureInfo.InvariantCulture;
			new XDocument(new XElement("UltraCarousel",
				new XElement("Path",
					new XAttribute("Name", this.Path.Name ?? string.Empty),
					new XAttribute("ItemSlots", this.Path.ItemSlots),
					this.Path.Points.Select((p, i) => new XElement("Point",
						new XAttribute("X", p.X.ToString(c)), new XAttribute("Y", p.Y.ToString(c)), new XAttribute("Type", this.Path.Types[i])))),
				new XElement("ScrollButtons", this.ScrollButtons),
				new XElement("InvertScrolling", this.InvertScrolling),
				new XElement("ScrollingOrientation", this.ScrollingOrientation))).Save(fileName);
		}

		/// <summary>Reads what SaveAsXml wrote: a new path and the scrolling settings.</summary>
		public void LoadFromXml(string fileName)
		{
			CultureInfo c = CultureInfo.InvariantCulture;
			XElement root = XDocument.Load(fileName).Root;
			XElement path = root.Element("Path");
			XElement[] points = path.Elements("Point").ToArray();
			this.Path = new CarouselPath((string)path.Attribute("Name"),
				points.Select(p => new PointF(float.Parse((string)p.Attribute("X"), c), float.Parse((string)p.Attribute("Y"), c))).ToArray(),
				points.Select(p => byte.Parse((string)p.Attribute("Type"), c)).ToArray());
			this.Path.ItemSlots = (int)path.Attribute("ItemSlots");
			this.ScrollButtons = (CarouselScrollButtonTypes)Enum.Parse(typeof(CarouselScrollButtonTypes), (string)root.Element("ScrollButtons"));
			this.InvertScrolling = (bool)root.Element("InvertScrolling");
			this.ScrollingOrientation = (Orientation)Enum.Parse(typeof(Orientation), (string)root.Element("ScrollingOrientation"));
		}
	}
}
