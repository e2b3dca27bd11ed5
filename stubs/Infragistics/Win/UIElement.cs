// Stand-in for the vendor control library (not its code): an element of the tree of drawn elements of a control.
using System;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win
{
	public class UIElement
	{
		protected UIElementsCollection childElementsCollection;
		private UIElement parent;
		private Rectangle rect;
		private bool childElementsDirty = true;

		protected UIElement(UIElement parent)
		{
			this.parent = parent;
		}

		/// <summary>What gives the element's tooltip (none: the element shows no tooltip of its own).</summary>
		public IToolTipItem ToolTipItem { get; set; }

		public UIElement Parent
		{
			get { return this.parent; }
		}

		protected void SetParent(UIElement parent)
		{
			this.parent = parent;
		}

		/// <summary>Created on first use; an element sets the field to null to rebuild its children.</summary>
		public UIElementsCollection ChildElements
		{
			get
			{
				if (this.childElementsCollection == null)
					this.childElementsCollection = new UIElementsCollection();
				return this.childElementsCollection;
			}
		}

		/// <summary>A new rectangle marks the children for layout again.</summary>
		public Rectangle Rect
		{
			get { return this.rect; }
			set
			{
				if (this.rect == value)
					return;
				this.rect = value;
				this.childElementsDirty = true;
			}
		}

		/// <summary>The rectangle less the widths of the element's border on its border sides.</summary>
		/// <summary>Whether the user can size the element (plain elements can't).</summary>
		public virtual bool Adjustable
		{
			get { return false; }
		}

		/// <summary>The part of the element its parents leave visible.</summary>
		public Rectangle ClipRect
		{
			get { return this.parent == null ? this.Rect : Rectangle.Intersect(this.Rect, this.parent.ClipRect); }
		}

		/// <summary>The cursor over the element (the default one).</summary>
		public virtual Cursor Cursor
		{
			get { return Cursors.Default; }
		}

		public virtual bool Enabled
		{
			get { return this.parent == null || this.parent.Enabled; }
		}

		public bool HasChildElements
		{
			get { return this.ChildElements.Count > 0; }
		}

		/// <summary>Whether the element is being drawn right now (the stand-in draws outside of these calls).</summary>
		public bool IsDrawing
		{
			get { return false; }
		}

		/// <summary>Whether the element gets drawn (every element of the stand-in does).</summary>
		public virtual bool IsElementDrawn
		{
			get { return true; }
		}

		/// <summary>Whether the whole element lies inside what its parents show.</summary>
		public bool IsFullyVisible
		{
			get { return this.ClipRect == this.Rect; }
		}

		/// <summary>How many ancestors the element has.</summary>
		public int NestDepth
		{
			get
			{
				int depth = 0;
				for (UIElement element = this.parent; element != null; element = element.parent)
					depth++;
				return depth;
			}
		}

		public Rectangle RectInsideBorders
		{
			get
			{
				UIElementBorderWidths widths = this.GetBorderWidths(this.BorderStyle, this.BorderSides);
				return new Rectangle(this.rect.X + widths.Left, this.rect.Y + widths.Top,
					Math.Max(0, this.rect.Width - widths.Left - widths.Right),
					Math.Max(0, this.rect.Height - widths.Top - widths.Bottom));
			}
		}

		private UIElementBorderStyle borderStyle = UIElementBorderStyle.None;

		/// <summary>The element's border (None unless set or overridden).</summary>
		public virtual UIElementBorderStyle BorderStyle
		{
			get { return this.borderStyle; }
			set { this.borderStyle = value; }
		}

		public virtual Border3DSide BorderSides
		{
			get { return Border3DSide.All; }
		}

		public UIElementBorderWidths GetBorderWidths(UIElementBorderStyle borderStyle, Border3DSide sides)
		{
			UIElementBorderWidths all = DrawUtility.CalculateBorderWidths(borderStyle);
			return new UIElementBorderWidths(
				(sides & Border3DSide.Left) != 0 ? all.Left : 0,
				(sides & Border3DSide.Top) != 0 ? all.Top : 0,
				(sides & Border3DSide.Right) != 0 ? all.Right : 0,
				(sides & Border3DSide.Bottom) != 0 ? all.Bottom : 0);
		}

		/// <summary>The control of the element at the top of the parent chain.</summary>
		public virtual Control Control
		{
			get { return this.parent != null ? this.parent.Control : null; }
		}

		public ControlUIElementBase ControlElement
		{
			get
			{
				UIElement element = this;
				while (element.parent != null)
					element = element.parent;
				return element as ControlUIElementBase;
			}
		}

		public object PrimaryContext { get; set; }

		public object GetContext()
		{
			return this.PrimaryContext;
		}

		/// <summary>The first context of the type on this element or its parents.</summary>
		public object GetContext(Type type)
		{
			return this.GetContext(type, true);
		}

		/// <summary>The first context of the type on this element, then (when asked) on its parents.</summary>
		public object GetContext(Type type, bool checkParentElementContexts)
		{
			for (UIElement element = this; element != null; element = checkParentElementContexts ? element.parent : null)
			{
				object context = element.GetOwnContext(type);
				if (context != null)
					return context;
			}
			return null;
		}

		/// <summary>The element's own context of the type: its primary context where that is of the type (an element may give more).</summary>
		internal virtual object GetOwnContext(Type type)
		{
			return type.IsInstanceOfType(this.PrimaryContext) ? this.PrimaryContext : null;
		}

		/// <summary>This element where it is of the type, else its nearest parent of the type.</summary>
		public UIElement GetAncestor(Type type)
		{
			for (UIElement element = this; element != null; element = element.parent)
			{
				if (type.IsInstanceOfType(element))
					return element;
			}
			return null;
		}

		public UIElement GetDescendant(Type type)
		{
			return this.GetDescendant(type, null);
		}

		/// <summary>The first element of the type below this one (laying out children on the way); with a context, only one whose context it is.</summary>
		public UIElement GetDescendant(Type type, object context)
		{
			this.VerifyChildElements();
			foreach (UIElement child in this.ChildElements)
			{
				if (type.IsInstanceOfType(child) && (context == null || child.PrimaryContext == context))
					return child;
				UIElement found = child.GetDescendant(type, context);
				if (found != null)
					return found;
			}
			return null;
		}

		/// <summary>The deepest element under the point, the last added child first.</summary>
		public UIElement ElementFromPoint(Point point)
		{
			if (!this.rect.Contains(point))
				return null;
			this.VerifyChildElements();
			for (int i = this.ChildElements.Count - 1; i >= 0; i--)
			{
				UIElement found = this.ChildElements[i].ElementFromPoint(point);
				if (found != null)
					return found;
			}
			return this;
		}

		public void DirtyChildElements()
		{
			this.DirtyChildElements(true);
		}

		/// <summary>Repaints the element's area of its control (the stand-in's elements have no children to redraw apart).</summary>
		public void Invalidate(bool invalidateChildren)
		{
			Control control = this.Control;
			if (control != null)
				control.Invalidate(this.rect);
		}

		public void DirtyChildElements(bool invalidate)
		{
			this.childElementsDirty = true;
			Control control = this.Control;
			if (invalidate && control != null)
				control.Invalidate(this.rect);
		}

		public void VerifyChildElements()
		{
			this.VerifyChildElements(false);
		}

		/// <summary>Lays out the children when they were marked for it (with recursive, their children too).</summary>
		public void VerifyChildElements(bool recursive)
		{
			if (this.childElementsDirty)
			{
				this.childElementsDirty = false;
				this.PositionChildElements();
			}
			if (recursive)
				foreach (UIElement child in this.ChildElements)
					child.VerifyChildElements(true);
		}

		/// <summary>Takes the first element of exactly the type out of the list (for reuse).</summary>
		public static UIElement ExtractExistingElement(UIElementsCollection elements, Type type, bool removeFromCollection)
		{
			if (elements == null)
				return null;
			for (int i = 0; i < elements.Count; i++)
			{
				UIElement element = elements[i];
				if (element != null && element.GetType() == type)
				{
					if (removeFromCollection)
						elements.RemoveAt(i);
					return element;
				}
			}
			return null;
		}

		/// <summary>Whether the mouse pointer is over the element's rectangle in its control.</summary>
		public bool IsMouseOverElement
		{
			get
			{
				Control control = this.Control;
				return control != null && control.IsHandleCreated && this.rect.Contains(control.PointToClient(Control.MousePosition));
			}
		}

		public bool Disposed { get; private set; }

		public void Dispose()
		{
			this.Disposed = true;
		}

		public virtual RightToLeft RightToLeft
		{
			get { return this.parent != null ? this.parent.RightToLeft : RightToLeft.No; }
		}

		public bool RightToLeftResolved
		{
			get { return this.RightToLeft == RightToLeft.Yes; }
		}

		public virtual Infragistics.Win.AppStyling.UIRole UIRole
		{
			get { return null; }
		}

		public virtual Infragistics.Shared.ISelectableItem SelectableItem
		{
			get { return null; }
		}

		/// <summary>No touch mode in the stand-in: the size is kept.</summary>
		protected Size AdjustForTouchMode(Size size)
		{
			return size;
		}

		protected virtual bool ClipChildren
		{
			get { return false; }
		}

		protected virtual void InitAppearance(ref AppearanceData appearance, ref AppearancePropFlags requestedProps)
		{
		}

		protected virtual void PositionChildElements()
		{
		}

		protected virtual void DrawBackColor(ref UIElementDrawParams drawParams)
		{
		}

		protected virtual void DrawImageBackground(ref UIElementDrawParams drawParams)
		{
		}

		protected virtual void DrawForeground(ref UIElementDrawParams drawParams)
		{
		}

		protected virtual bool DrawsFocusRect
		{
			get { return false; }
		}

		/// <summary>Draws the element for a host: the back colour and border of its resolved appearance, its foreground, then its children.</summary>
		internal void DrawElement(Graphics graphics)
		{
			AppearanceData appearance = new AppearanceData();
			AppearancePropFlags requested = AppearancePropFlags.BackColor | AppearancePropFlags.ForeColor | AppearancePropFlags.BorderColor;
			this.InitAppearance(ref appearance, ref requested);
			UIElementDrawParams drawParams = new UIElementDrawParams { Graphics = graphics, Element = this, ElementDrawingRect = this.rect, AppearanceData = appearance };
			if (!appearance.BackColor.IsEmpty)
			{
				using (SolidBrush brush = new SolidBrush(appearance.BackColor))
					graphics.FillRectangle(brush, this.rect);
			}
			this.DrawBackColor(ref drawParams);
			this.DrawImageBackground(ref drawParams);
			UIElementBorderStyle borderStyle = this.BorderStyle;
			if (borderStyle != UIElementBorderStyle.None && borderStyle != UIElementBorderStyle.Default && this.rect.Width > 0 && this.rect.Height > 0)
			{
				using (Pen pen = new Pen(appearance.BorderColor.IsEmpty ? SystemColors.ControlDark : appearance.BorderColor))
				{
					if (borderStyle == UIElementBorderStyle.Dotted)
						pen.DashStyle = System.Drawing.Drawing2D.DashStyle.Dot;
					else if (borderStyle == UIElementBorderStyle.Dashed)
						pen.DashStyle = System.Drawing.Drawing2D.DashStyle.Dash;
					graphics.DrawRectangle(pen, this.rect.X, this.rect.Y, this.rect.Width - 1, this.rect.Height - 1);
				}
			}
			this.DrawForeground(ref drawParams);
			this.VerifyChildElements();
			foreach (UIElement child in this.ChildElements)
				child.DrawElement(graphics);
		}
	}
}
