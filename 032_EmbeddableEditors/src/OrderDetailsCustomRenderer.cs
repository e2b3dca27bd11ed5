using System;
using System.Data;
using System.IO;
using System.Drawing;
using System.Windows.Forms;
using Infragistics.Win;
using HeaderUIElement = Infragistics.Win.UltraWinGrid.HeaderUIElement;

namespace EmbeddableEditors
{
	/// <summary>
	/// Draws the order lines as a read-only table. It never takes focus or edits a value.
	/// </summary>
	public class OrderDetailsRenderer : EmbeddableEditorBase
	{
		#region Constructor
		public OrderDetailsRenderer(EmbeddableEditorOwnerBase defaultOwner) : base(defaultOwner)
		{
		}
		#endregion //Constructor

		#region Editor overrides

		#region Properties
		public override bool Focused
		{
			get
			{
				return false;
			}
		}

		public override bool CanFocus
		{
			get
			{
				return false;
			}
		}

		public override bool IsValid
		{
			get
			{
				return true;
			}
		}

		public override object Value
		{
			get
			{
				return null;
			}
			set
			{}
		}

		public override string CurrentEditText
		{
			get
			{
				return string.Empty;
			}
		}
		#endregion //Properties

		#region My Editor properties

		// Define a constant representing the row height in the custom
		// element used for rendering and sizing the custom cell.
		internal static readonly int ROW_HEIGHT = 20;

		#endregion //My Editor properties

		#region Methods
		public override bool CanEditType(System.Type type)
		{
			return false;
		}

		public override bool CanRenderType(Type type)
		{
			// we are a renderer, not an editor, so we should always return true in this method
			return true;
		}

		public override bool Focus()
		{
			return false;
		}

		public override EmbeddableUIElementBase GetEmbeddableElement(UIElement parentElement, EmbeddableEditorOwnerBase owner, object ownerContext, bool includeEditElements, bool reserveSpaceForEditElements, bool drawOuterBorders, bool isToolTip, EmbeddableUIElementBase previousElement)
		{
			// The previous element is reused only when both the owner and the context match, which
			// keeps its child elements across repaints.
			if(previousElement != null && owner == previousElement.Owner && ownerContext == previousElement.OwnerContext)
				return previousElement;

			return new OrderDetailsRendererUIElement(parentElement, owner, this, ownerContext);
		}

		protected override System.Drawing.Size GetSize(ref EditorSizeInfo sizeInfo)
		{
			object info = null;
			if(sizeInfo.Owner.GetExtendedInfo(sizeInfo.OwnerContext, ref info))
			{
				DataRow[] rows = info as DataRow[];
				if(rows == null)
					return new Size(0,0);

				// Height is one row per detail line, plus one header row, plus 4 for the border.
				// For example, 3 lines give 3*20 + 20 + 4 = 84.
				int height = rows.GetLength(0) * ROW_HEIGHT;

				//adjust the height to account for header rows
				height += ROW_HEIGHT;
												
				// Leave room for the border around the element.
				height += 4;
				
				// The width of 500 covers the column widths 200 + 100 + 100 + 95 laid out by the
				// UI element, plus the one-pixel gaps between them.
				return new Size(500, height);
			}
			return new Size(0,0);
		}

		public override bool IsInputKey(Keys keyData)
		{
			return false;
		}

		public override EmbeddableEditorBase Clone(EmbeddableEditorOwnerBase defaultOwner)
		{
			return null;
		}

		public override Type GetEmbeddableElementType()
		{
			return typeof(EmbeddableEditors.OrderDetailsRendererUIElement);
		}

		#endregion //Methods

		#endregion //Editor overrides

		//This member is used by the customized rendering element to lookup the product
		//name based upon the ProductID in the grid.
		internal string GetProductNameFromID(int productID)
		{
			// Only the first matching product is used. An unknown ID gives an empty name.
			string selectStatement = "ProductID = '"+Convert.ToInt32(productID)+"'";
			DataRow[] rows = this.ProductsDataSet.Tables["Products"].Select(selectStatement);
			
			if(rows.GetLength(0) > 0)
				return rows[0]["ProductName"].ToString();
			return string.Empty;
		}

		// This member is used by the customized rendering element to format
		// the numeric values based on the ValueList column.
		internal string FormatValue(EmbeddableEditorOwnerBase owner, object ownerContext, FormatType formatType, string rawData)
		{
			IFormatProvider formatProvider = null;
			string userFormat = null;

			if(owner != null)
				owner.GetFormatInfo(ownerContext, out userFormat, out formatProvider);

			// Text that cannot be parsed makes the catch fall through to return rawData unchanged,
			// and so does any format type other than currency or percent.
			try
			{
				switch(formatType)
				{
					case FormatType.Currency:
						decimal val = System.Convert.ToDecimal(rawData, formatProvider);
						if(userFormat != null)
							return val.ToString(userFormat, formatProvider);
						// Without an owner format, the standard "c" and "p" formats use the
						// current culture. For example, "p" turns 0.15 into about 15%.
						return val.ToString("c");
					case FormatType.Percent:
						double percent = System.Convert.ToDouble(rawData, formatProvider);
						if(userFormat != null)
							return percent.ToString(userFormat, formatProvider);
						return percent.ToString("p");						
				}
			}
			catch{}

			return rawData;
		}

		//
		// Lazy load the ProductsDataSet
		//
		private DataSet productsDS;
		private DataSet ProductsDataSet
		{
			get
			{
				// The products file is read once, on first lookup, from the parent of the startup
				// folder. A missing file throws from the FileStream constructor.
				if(this.productsDS == null)
				{
					// Create and fill-in the DataSet.
					DataSet ds = new DataSet();

					using(FileStream fs = new FileStream(Directory.GetParent(Application.StartupPath).FullName + @"\Products.Xml", FileMode.Open, FileAccess.Read))
						ds.ReadXml(fs);
					this.productsDS = ds;

				}
				return productsDS;
			}
		}
	}

	public class OrderDetailsRendererUIElement : EmbeddableUIElementBase
	{
		public OrderDetailsRendererUIElement(UIElement parentElement, EmbeddableEditorOwnerBase owner, EmbeddableEditorBase editor, object ownerContext) : base(parentElement, owner, editor, ownerContext, true, true, true, false)
		{}

		#region UIElement overrides
		protected override void PositionChildElements()
		{
			Rectangle rectInside = this.RectInsideBorders;
			OrderDetailsRenderer renderer = this.Editor as OrderDetailsRenderer;

			// save the old propertiess
			UIElementsCollection oldElements = this.ChildElements;
            
			// reinitialize
			this.childElementsCollection = null;

			object info = null;
			// Layout cannot go on without the detail rows, so a missing or wrong type of info
			// throws instead of drawing an empty table.
			if(!this.Owner.GetExtendedInfo(this.OwnerContext, ref info))
				throw new Exception("GetExtendedInfo did not return the required information.");

			DataRow[] rows = info as DataRow[];
			if(rows == null)
				throw new Exception("GetExtendedInfo returned invalid information.");

			HeaderUIElement productHeader = this.GetHeaderUIElement(oldElements, "Product");
			HeaderUIElement unitPriceHeader = this.GetHeaderUIElement(oldElements, "Unit Price");
			HeaderUIElement quantityHeader = this.GetHeaderUIElement(oldElements, "Quantity");
			HeaderUIElement discountHeader = this.GetHeaderUIElement(oldElements, "Discount");

			// Column widths of 200, 100, 100 and 95 must match the divider offsets in
			// DrawForeground and the 500 width in GetSize.
			productHeader.Rect = new Rectangle(rectInside.Left, rectInside.Top, 200, EmbeddableEditors.OrderDetailsRenderer.ROW_HEIGHT);
			unitPriceHeader.Rect = new Rectangle(productHeader.Rect.Right + 1, rectInside.Top, 100, EmbeddableEditors.OrderDetailsRenderer.ROW_HEIGHT);
			quantityHeader.Rect = new Rectangle(unitPriceHeader.Rect.Right + 1, rectInside.Top, 100, EmbeddableEditors.OrderDetailsRenderer.ROW_HEIGHT);
			discountHeader.Rect = new Rectangle(quantityHeader.Rect.Right + 1, rectInside.Top, 95, EmbeddableEditors.OrderDetailsRenderer.ROW_HEIGHT);

			this.ChildElements.Add(productHeader);
			this.ChildElements.Add(unitPriceHeader);
			this.ChildElements.Add(quantityHeader);
			this.ChildElements.Add(discountHeader);

			// The first data row starts 2 pixels below the header, and each cell's left edge is
			// indented by 2.
			int nextTop = productHeader.Rect.Bottom + 2;
			int nextLeft;

			for(int i = 0 ; i < rows.GetLength(0) ; i++)
			{
				nextLeft = productHeader.Rect.Left + 2;

				DataRow row = rows[i];

				TextUIElement textElement = this.GetTextUIElement(oldElements, renderer.GetProductNameFromID(Convert.ToInt32(row["ProductID"].ToString())));  
				textElement.Rect = new Rectangle(nextLeft, nextTop, 200, EmbeddableEditors.OrderDetailsRenderer.ROW_HEIGHT);
				textElement.TextHAlign = HAlign.Left;
				textElement.TextVAlign = VAlign.Middle;
				this.ChildElements.Add(textElement);

				// This moves by the product header's width (200), while the other columns use
				// fixed widths of 100.
				nextLeft += productHeader.Rect.Width;

				textElement = this.GetTextUIElement(oldElements, renderer.FormatValue(this.Owner, this.OwnerContext, FormatType.Currency, row["UnitPrice"].ToString()));  
				textElement.Rect = new Rectangle(nextLeft, nextTop, 100, EmbeddableEditors.OrderDetailsRenderer.ROW_HEIGHT);
				textElement.TextHAlign = HAlign.Right;
				textElement.TextVAlign = VAlign.Middle;
				this.ChildElements.Add(textElement);

				nextLeft += 100; // Set to 100 since the column is only 100 wide

				textElement = this.GetTextUIElement(oldElements, row["Quantity"].ToString());
				textElement.Rect = new Rectangle(nextLeft, nextTop, 100, EmbeddableEditors.OrderDetailsRenderer.ROW_HEIGHT);
				textElement.TextHAlign = HAlign.Right;
				textElement.TextVAlign = VAlign.Middle;
				this.ChildElements.Add(textElement);

				nextLeft += 100; // Set to 100 since the column is only 100 wide

				textElement = this.GetTextUIElement(oldElements, renderer.FormatValue(this.Owner, this.OwnerContext, FormatType.Percent, row["Discount"].ToString()));
				textElement.Rect = new Rectangle(nextLeft, nextTop, 95, EmbeddableEditors.OrderDetailsRenderer.ROW_HEIGHT);
				textElement.TextHAlign = HAlign.Right;
				textElement.TextVAlign = VAlign.Middle;
				this.ChildElements.Add(textElement);

				nextTop += EmbeddableEditors.OrderDetailsRenderer.ROW_HEIGHT;
			}
		}
		protected override void InitAppearance(ref AppearanceData appearance, ref AppearancePropFlags requestedPropFlags)
		{
			// Set the font size for our normal state.
			if((requestedPropFlags & AppearancePropFlags.FontData) == AppearancePropFlags.FontData)
			{
				appearance.FontData.SizeInPoints = 8.25f; // a good size for our grid cells
				requestedPropFlags &= ~AppearancePropFlags.FontData;
			}

			// Obtain the cell's appearance.
			// 
			this.Owner.ResolveAppearance(this.OwnerContext, ref appearance,
										 ref requestedPropFlags,
										 EmbeddableEditorArea.Value,
										 this.IsMouseOverElement);
		}
		public override UIElementBorderStyle BorderStyle
		{
			get
			{
				return ((this.OwnerContext as Infragistics.Win.UltraWinTree.UltraTreeNode).BorderStyleNodeResolved == UIElementBorderStyle.Default) ? UIElementBorderStyle.Solid : UIElementBorderStyle.None;
			}
		}

		protected override void DrawForeground(ref UIElementDrawParams drawParams)
		{   
			// Obtain the editor's appearance.
			//
			AppearanceData appearance = new AppearanceData();
			AppearancePropFlags requestedProps = AppearancePropFlags.BorderColor;
			this.InitAppearance(ref appearance, ref requestedProps);

			// Get the rectangle for this element's area below its borders.
			//
			Rectangle rect = this.RectInsideBorders;
			
			System.Drawing.Pen pen = new Pen(appearance.BorderColor);

			// Divider x positions are 201, 302 and 403 from the left. Each one sits just right of
			// a column plus its one-pixel gap, and the lines start below the header row.
			int nextLeft = rect.Left + 201;

			Point pt1 = new Point(nextLeft, rect.Top + EmbeddableEditors.OrderDetailsRenderer.ROW_HEIGHT);
			Point pt2 = new Point(nextLeft, rect.Bottom);
			drawParams.Graphics.DrawLine(pen, pt1, pt2);
			nextLeft += 101;

			pt1 = new Point(nextLeft, rect.Top + EmbeddableEditors.OrderDetailsRenderer.ROW_HEIGHT);
			pt2 = new Point(nextLeft, rect.Bottom);
			drawParams.Graphics.DrawLine(pen, pt1, pt2);
			nextLeft +=101;

			pt1 = new Point(nextLeft, rect.Top + EmbeddableEditors.OrderDetailsRenderer.ROW_HEIGHT);
			pt2 = new Point(nextLeft, rect.Bottom);
			drawParams.Graphics.DrawLine(pen, pt1, pt2);

			object info = null;
			this.Owner.GetExtendedInfo(this.OwnerContext, ref info);

			DataRow[] rows = info as DataRow[];
			// A single detail line needs no row separators. Returning early also skips the base
			// call, so child text is drawn only through the normal element paint.
			if(rows == null || rows.GetLength(0) == 1)
			{
				pen.Dispose();
				return;
			}

			int nextTop = rect.Top + EmbeddableEditors.OrderDetailsRenderer.ROW_HEIGHT * 2;

			// Lines are drawn between data rows only, so there are one fewer than the row count.
			// The first is at 2*ROW_HEIGHT, below the first data row.
			for(int i = 0 ; i < rows.GetLength(0)-1 ; i++)
			{
				pt1 = new Point(rect.Left, nextTop);
				pt2 = new Point(rect.Right, nextTop);
				drawParams.Graphics.DrawLine(pen, pt1, pt2);

				nextTop += EmbeddableEditors.OrderDetailsRenderer.ROW_HEIGHT;
			}
			
			pen.Dispose();

			// Call base method to allow child elements to draw
			//
			base.DrawForeground(ref drawParams);
		}
		protected override bool DrawsFocusRect
		{
			get
			{
				return this.Owner.ShouldDrawFocus(this.OwnerContext);
			}
		}

		#endregion //UIElement overrides		

		#region Element construction

		//
		// This member will first attempt to find an old element of the same type,
		// if none are found, a new instance is returned.
		//
		private TextUIElement GetTextUIElement(UIElementsCollection oldElements, string text)
		{
			// Look for an old element of this type that we can use.  If we
			// have one make sure to set it's text property because we may be
			// initializing a different element in this cell.
			//
			TextUIElement element = UIElement.ExtractExistingElement(oldElements, typeof(TextUIElement), true) as TextUIElement;

			if(element != null)
			{
				element.Text = text;
			}
			else
			{
				element = new TextUIElement(this, text);
			}
			return element;
		}

		//
		// This member will first attempt to find an old element of the same type,
		// if none are found, a new instance is returned.
		//
		private HeaderUIElement GetHeaderUIElement(UIElementsCollection oldElements, string text)
		{
			HeaderUIElement element  = UIElement.ExtractExistingElement(oldElements, typeof(HeaderUIElement), true) as HeaderUIElement;

			if(element != null)
			{
				element.Text = text;
			}
			else
			{
				element = new HeaderUIElement(this, text);
			}
			return element;
		}
		#endregion //Element construction
	}
}
