// Stand-in for the vendor control library (not its code): a control that shows its items along a path (plain boxes with their image and key on the path's item slots; scroll buttons, wheel and arrow keys move them on).
using System;
using System.Collections.Generic;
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

		public UltraCarousel()
		{
			this.SetStyle(ControlStyles.OptimizedDoubleBuffer | ControlStyles.AllPaintingInWmPaint | ControlStyles.ResizeRedraw, true);
		}

		public Metrics Metrics
		{
			get { return this.metrics; }
		}

		private CarouselPath path;

		/// <summary>The path the items follow; a change of it, or of its slots, margin or stops, repaints the carousel.</summary>
		public CarouselPath Path
		{
			get
			{
				if (this.path == null)
					this.Path = new CarouselPath();
				return this.path;
			}
			set
			{
				if (this.path != null)
					this.path.Changed -= this.OnPathChanged;
				this.path = value;
				if (this.path != null)
					this.path.Changed += this.OnPathChanged;
				this.Invalidate();
			}
		}

		private void OnPathChanged(object sender, EventArgs e)
		{
			this.Invalidate();
		}

		public CarouselItemsCollection Items
		{
			get { return this.items; }
		}

		private CarouselScrollButtonTypes scrollButtons = CarouselScrollButtonTypes.Left | CarouselScrollButtonTypes.Right | CarouselScrollButtonTypes.ShowOnMouseOver;
		private bool invertScrolling;
		private int pathThickness = 1;
		private Orientation scrollingOrientation;

		/// <summary>The scroll buttons drawn (Left, Right; with ShowOnMouseOver only while the mouse is over the carousel); by
		/// default both, shown on mouse over.</summary>
		public CarouselScrollButtonTypes ScrollButtons
		{
			get { return this.scrollButtons; }
			set
			{
				this.scrollButtons = value;
				this.Invalidate();
			}
		}

		/// <summary>Whether the buttons, wheel and arrow keys move the items the other way along the path.</summary>
		public bool InvertScrolling
		{
			get { return this.invertScrolling; }
			set
			{
				this.invertScrolling = value;
				this.Invalidate();
			}
		}

		/// <summary>How thick the path is drawn (by default 1; 0: not drawn).</summary>
		public int PathThickness
		{
			get { return this.pathThickness; }
			set
			{
				this.pathThickness = value;
				this.Invalidate();
			}
		}

		public SelectionType SelectionType { get; set; }

		/// <summary>Whether the scroll buttons sit side by side at the bottom (Horizontal, Left/Right keys) or one over the
		/// other at the right (Vertical, Up/Down keys).</summary>
		public Orientation ScrollingOrientation
		{
			get { return this.scrollingOrientation; }
			set
			{
				this.scrollingOrientation = value;
				this.Invalidate();
			}
		}

		public void BeginInit()
		{
		}

		public void EndInit()
		{
		}

		/// <summary>A new path of the predefined kind, named by its name: an ellipse (four Bézier quarters) run clockwise from
		/// its right (Ellipse), top (EllipseTop) or bottom (EllipseBottom) point.</summary>
		public static CarouselPath GetPredefinedPath(PredefinedPath path)
		{
			double start = path == PredefinedPath.EllipseTop ? 270 : path == PredefinedPath.EllipseBottom ? 90 : 0;
			const float Kappa = 0.5522848f;
			PointF[] points = new PointF[13];
			byte[] types = new byte[13];
			for (int quarter = 0; quarter <= 4; quarter++)
			{
				// On screen (y down) a growing angle runs clockwise; each quarter's control points lie along its end tangents.
				double angle = (start + 90 * quarter) * Math.PI / 180;
				PointF point = new PointF(50 + 50 * (float)Math.Cos(angle), 50 + 50 * (float)Math.Sin(angle));
				SizeF tangent = new SizeF(-50 * Kappa * (float)Math.Sin(angle), 50 * Kappa * (float)Math.Cos(angle));
				if (quarter > 0)
				{
					points[3 * quarter - 1] = PointF.Subtract(point, tangent);
					points[3 * quarter] = point;
					types[3 * quarter - 2] = types[3 * quarter - 1] = types[3 * quarter] = 3;
				}
				if (quarter < 4)
					points[3 * quarter + 1] = PointF.Add(point, tangent);
				if (quarter == 0)
					points[0] = point;
			}
			types[12] = 0x83;
			return new CarouselPath(path.ToString(), points, types);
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

		// Plain drawing: the items (boxes with their image and key) sit on Path.ItemSlots points spread evenly along the
		// path, which is stretched over the control less its margin; the path's scaling and opacity stops size and fade
		// them. Scrolling moves each item on to the next slot.
		private const int ButtonSize = 24;
		private int firstItem;
		private CarouselItem selectedItem;
		private bool mouseInside;

		/// <summary>The size of an item box at scale 1.</summary>
		private Size ItemSize
		{
			get
			{
				int side = Math.Max(32, Math.Min(this.ClientSize.Width, this.ClientSize.Height) / 5);
				return new Size(side, side * 3 / 4);
			}
		}

		/// <summary>The path stretched over the control (less the path's margin, else half an item's size each side and the scroll buttons' room), or null
		/// when the path has fewer than two points.</summary>
		private Pathing.PathManager CreatePathManager()
		{
			PointF[] points = this.Path.Points;
			byte[] types = this.Path.Types;
			if (points.Length < 2 || types.Length != points.Length || this.ClientSize.Width <= 0 || this.ClientSize.Height <= 0)
				return null;
			using (System.Drawing.Drawing2D.GraphicsPath unitPath = new System.Drawing.Drawing2D.GraphicsPath(points, types))
			{
				// The path manager stretches a path of unit size, so the path's own bounds are brought to 0..1 first.
				RectangleF bounds = unitPath.GetBounds();
				using (System.Drawing.Drawing2D.Matrix matrix = new System.Drawing.Drawing2D.Matrix())
				{
					matrix.Scale(bounds.Width > 0 ? 1 / bounds.Width : 1, bounds.Height > 0 ? 1 / bounds.Height : 1);
					matrix.Translate(bounds.Width > 0 ? -bounds.X : 0.5f - bounds.X, bounds.Height > 0 ? -bounds.Y : 0.5f - bounds.Y);
					unitPath.Transform(matrix);
				}
				Size itemSize = this.ItemSize;
				Padding margin = this.Path.PathMargin;
				if (margin == Padding.Empty)
				{
					// Room for half an item each side, and for the scroll buttons below (or right of) the items.
					margin = new Padding(itemSize.Width / 2 + 4, itemSize.Height / 2 + 4, itemSize.Width / 2 + 4, itemSize.Height / 2 + 4);
					if ((this.scrollButtons & (CarouselScrollButtonTypes.Left | CarouselScrollButtonTypes.Right)) != 0)
					{
						if (this.scrollingOrientation == Orientation.Horizontal)
							margin.Bottom += ButtonSize + 8;
						else
							margin.Right += ButtonSize + 8;
					}
				}
				this.metrics.PathMarginResolved = margin;
				if (this.metrics.VisibleRangeLength <= 0)
					this.metrics.VisibleRangeLength = 1000;
				return new Pathing.PathManager(this, unitPath, this.ClientSize);
			}
		}

		private struct PlacedItem
		{
			public CarouselItem Item;
			public Rectangle Bounds;
			public float Scale;
			public short Alpha;
		}

		/// <summary>The items shown, with their bounds, scale and opacity, in drawing order (smaller and fainter first).</summary>
		private List<PlacedItem> PlaceItems(Pathing.PathManager pathManager)
		{
			List<PlacedItem> placed = new List<PlacedItem>();
			int count = this.items.Count;
			if (pathManager == null || count == 0)
				return placed;
			int slots = this.Path.ItemSlots > 0 ? Math.Min(this.Path.ItemSlots, count) : count;
			PointF[] points = this.Path.Points;
			byte[] types = this.Path.Types;
			bool closed = (types[types.Length - 1] & 0x80) != 0 || points[0] == points[points.Length - 1];
			Size itemSize = this.ItemSize;
			for (int slot = 0; slot < slots; slot++)
			{
				float percentage = closed ? (float)slot / slots : slots == 1 ? 0.5f : (float)slot / (slots - 1);
				Point point = pathManager.GetPointAtPercentageAlongPath(percentage);
				float scale = pathManager.GetScaleAtPercentageAlongPath(percentage);
				Size size = new Size((int)(itemSize.Width * scale), (int)(itemSize.Height * scale));
				placed.Add(new PlacedItem
				{
					Item = this.items[((this.firstItem + slot) % count + count) % count],
					Bounds = new Rectangle(point.X - size.Width / 2, point.Y - size.Height / 2, size.Width, size.Height),
					Scale = scale,
					Alpha = pathManager.GetAlphaAtPercentageAlongPath(percentage),
				});
			}
			return placed.OrderBy(item => item.Scale).ThenBy(item => item.Alpha).ToList();
		}

		/// <summary>The scroll buttons shown: back (Left) and forward (Right), side by side at the bottom centre, or one
		/// over the other at the middle right for a vertical orientation.</summary>
		private Rectangle[] GetScrollButtonBounds()
		{
			bool shown = (this.scrollButtons & (CarouselScrollButtonTypes.Left | CarouselScrollButtonTypes.Right)) != 0
				&& ((this.scrollButtons & CarouselScrollButtonTypes.ShowOnMouseOver) == 0 || this.mouseInside);
			if (!shown)
				return new Rectangle[] { Rectangle.Empty, Rectangle.Empty };
			Rectangle back, forward;
			if (this.scrollingOrientation == Orientation.Horizontal)
			{
				back = new Rectangle(this.ClientSize.Width / 2 - ButtonSize - 2, this.ClientSize.Height - ButtonSize - 4, ButtonSize, ButtonSize);
				forward = new Rectangle(this.ClientSize.Width / 2 + 2, back.Y, ButtonSize, ButtonSize);
			}
			else
			{
				back = new Rectangle(this.ClientSize.Width - ButtonSize - 4, this.ClientSize.Height / 2 - ButtonSize - 2, ButtonSize, ButtonSize);
				forward = new Rectangle(back.X, this.ClientSize.Height / 2 + 2, ButtonSize, ButtonSize);
			}
			return new Rectangle[]
			{
				(this.scrollButtons & CarouselScrollButtonTypes.Left) != 0 ? back : Rectangle.Empty,
				(this.scrollButtons & CarouselScrollButtonTypes.Right) != 0 ? forward : Rectangle.Empty,
			};
		}

		/// <summary>Moves every item on by <paramref name="steps"/> slots along the path (back with InvertScrolling).</summary>
		private void Scroll(int steps)
		{
			if (this.items.Count == 0)
				return;
			this.firstItem -= this.invertScrolling ? -steps : steps;
			this.Invalidate();
		}

		protected override void OnPaint(PaintEventArgs e)
		{
			base.OnPaint(e);
			e.Graphics.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.AntiAlias;
			Pathing.PathManager pathManager = this.CreatePathManager();
			if (pathManager != null && this.pathThickness > 0)
				using (Pen pen = new Pen(SystemColors.ControlDark, this.pathThickness))
					e.Graphics.DrawPath(pen, pathManager.Path);
			foreach (PlacedItem placed in this.PlaceItems(pathManager))
			{
				Rectangle bounds = placed.Bounds;
				if (bounds.Width <= 2 || bounds.Height <= 2)
					continue;
				int alpha = Math.Max(0, Math.Min(255, (int)placed.Alpha));
				bool selected = placed.Item == this.selectedItem;
				using (SolidBrush fill = new SolidBrush(Color.FromArgb(alpha, SystemColors.Window)))
					e.Graphics.FillRectangle(fill, bounds);
				using (Pen border = new Pen(Color.FromArgb(alpha, selected ? SystemColors.Highlight : SystemColors.ControlDark), selected ? 3 : 1))
					e.Graphics.DrawRectangle(border, bounds.X, bounds.Y, bounds.Width - 1, bounds.Height - 1);
				int textHeight = this.Font.Height + 2;
				Image image = placed.Item.Settings.Appearance.Image as Image;
				if (image != null && image.Width > 0 && image.Height > 0)
				{
					Rectangle imageArea = Rectangle.Inflate(Rectangle.FromLTRB(bounds.Left, bounds.Top, bounds.Right, bounds.Bottom - textHeight), -4, -4);
					float fit = Math.Min((float)imageArea.Width / image.Width, (float)imageArea.Height / image.Height);
					if (fit > 0)
					{
						Size imageSize = new Size((int)(image.Width * fit), (int)(image.Height * fit));
						Rectangle imageBounds = new Rectangle(imageArea.X + (imageArea.Width - imageSize.Width) / 2, imageArea.Y + (imageArea.Height - imageSize.Height) / 2, imageSize.Width, imageSize.Height);
						using (System.Drawing.Imaging.ImageAttributes attributes = new System.Drawing.Imaging.ImageAttributes())
						{
							attributes.SetColorMatrix(new System.Drawing.Imaging.ColorMatrix { Matrix33 = alpha / 255f });
							e.Graphics.DrawImage(image, imageBounds, 0, 0, image.Width, image.Height, GraphicsUnit.Pixel, attributes);
						}
					}
				}
				using (SolidBrush text = new SolidBrush(Color.FromArgb(alpha, SystemColors.WindowText)))
				using (StringFormat format = new StringFormat { Alignment = StringAlignment.Center, LineAlignment = StringAlignment.Center, Trimming = StringTrimming.EllipsisCharacter, FormatFlags = StringFormatFlags.NoWrap })
					e.Graphics.DrawString(placed.Item.Key ?? string.Empty, this.Font, text, new RectangleF(bounds.X, bounds.Bottom - textHeight, bounds.Width, textHeight), format);
			}
			e.Graphics.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.Default;
			Rectangle[] buttons = this.GetScrollButtonBounds();
			bool horizontal = this.scrollingOrientation == Orientation.Horizontal;
			if (!buttons[0].IsEmpty)
				ControlPaint.DrawScrollButton(e.Graphics, buttons[0], horizontal ? ScrollButton.Left : ScrollButton.Up, ButtonState.Normal);
			if (!buttons[1].IsEmpty)
				ControlPaint.DrawScrollButton(e.Graphics, buttons[1], horizontal ? ScrollButton.Right : ScrollButton.Down, ButtonState.Normal);
		}

		/// <summary>A click on a scroll button scrolls by one slot; a click on an item selects it (SelectionType SingleItem).</summary>
		protected override void OnMouseDown(MouseEventArgs e)
		{
			base.OnMouseDown(e);
			this.Focus();
			if (e.Button != MouseButtons.Left)
				return;
			Rectangle[] buttons = this.GetScrollButtonBounds();
			if (buttons[0].Contains(e.Location) || buttons[1].Contains(e.Location))
			{
				this.Scroll(buttons[1].Contains(e.Location) ? 1 : -1);
				return;
			}
			if (this.SelectionType != SelectionType.SingleItem)
				return;
			List<PlacedItem> placed = this.PlaceItems(this.CreatePathManager());
			for (int i = placed.Count - 1; i >= 0; i--)
			{
				if (placed[i].Bounds.Contains(e.Location))
				{
					this.selectedItem = placed[i].Item;
					this.Invalidate();
					return;
				}
			}
		}

		protected override void OnMouseWheel(MouseEventArgs e)
		{
			base.OnMouseWheel(e);
			this.Scroll(e.Delta < 0 ? 1 : -1);
		}

		protected override void OnMouseEnter(EventArgs e)
		{
			base.OnMouseEnter(e);
			this.mouseInside = true;
			this.Invalidate();
		}

		protected override void OnMouseLeave(EventArgs e)
		{
			base.OnMouseLeave(e);
			this.mouseInside = false;
			this.Invalidate();
		}

		protected override bool IsInputKey(Keys keyData)
		{
			return keyData == Keys.Left || keyData == Keys.Right || keyData == Keys.Up || keyData == Keys.Down || base.IsInputKey(keyData);
		}

		/// <summary>The arrow keys of the scrolling orientation scroll by one slot.</summary>
		protected override void OnKeyDown(KeyEventArgs e)
		{
			base.OnKeyDown(e);
			bool horizontal = this.scrollingOrientation == Orientation.Horizontal;
			if (e.KeyCode == (horizontal ? Keys.Left : Keys.Up))
				this.Scroll(-1);
			else if (e.KeyCode == (horizontal ? Keys.Right : Keys.Down))
				this.Scroll(1);
		}

		protected override void OnResize(EventArgs e)
		{
			base.OnResize(e);
			this.Invalidate();
		}
	}
}
