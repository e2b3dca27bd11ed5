using System;
using System.Collections.Generic;
using Infragistics.Win;
using System.Drawing;
using System.Windows.Forms;
using Infragistics.Win.UltraWinCarousel;
using Infragistics.Win.Resources;
using Infragistics.Win.UltraWinCarousel.Internal;
using System.Drawing.Drawing2D;
using System.Drawing.Imaging;
using Infragistics.Win.UltraWinCarousel.Pathing;
using Infragistics.Win.AppStyling;

namespace Infragistics.Win.UltraWinCarousel.UIElements
{
	/// <summary>
	/// UI element that represents an <see cref="UltraCarousel"/>.
	/// </summary>
	public class UltraCarouselUIElement : ControlUIElementBase
	{
		internal UltraCarouselUIElement(UltraCarousel control)
			: base(control, control)
		{
		}

		/// <summary>
		/// Gets the border style of the associated <see cref="UltraCarousel"/> element.
		/// </summary>
		public override UIElementBorderStyle BorderStyle
		{
			get
			{
				return this.Carousel.BorderStyle;
			}
		}

		#region Overrides

		/// <summary>
		/// <para>Draws its child elements (if any).</para>
		/// <para>Don't call this method to render - when the element is displayed on screen 
		/// the layout manager calls this method automatically and passes an appropriate clipping 
		/// rectangle and graphics surface. Note that you should not call this method and clip 
		/// it to an intersection rect since some elements may not be drawn at all if they have an 
		/// empty intersection rect with the clip region.</para>
		/// </summary>
		protected override void DrawChildElements(ref UIElementDrawParams drawParams)
		{
			// Without opacity stops every item is opaque, so the base drawing path is used and no
			// bitmaps are allocated.
			if (!this.Carousel.HasOpacityStops)
			{
				base.DrawChildElements(ref drawParams);
				return;
			}

			// The matrix and attributes are created once and reused for every translucent item;
			// only Matrix33, the alpha scale, changes per item.
			ColorMatrix colorMatrix = null;
			ImageAttributes imageAttributes = null;
			for (int i = 0; i < this.childElementsCollection.Count; ++i)
			{
				UIElement childElement = this.childElementsCollection[i];
				CarouselItemUIElement carouselItemUIElement = childElement as CarouselItemUIElement;
				if (carouselItemUIElement != null && carouselItemUIElement.AlphaLevel != 255)
				{
					Rectangle elementRect = carouselItemUIElement.Rect;
					// A zero-sized rectangle would make the Bitmap constructor throw, so such
					// items are skipped and not drawn at all.
					if (!elementRect.Size.IsEmpty)
					{
						Rectangle originalRect = new Rectangle(Point.Empty, elementRect.Size);
						// Translucent items are first rendered opaque into an offscreen bitmap,
						// then blended onto the target as one image, so overlapping parts of the
						// same item don't compound their transparency.
						using (Bitmap itemImage = new Bitmap(elementRect.Width, elementRect.Height))
						{
							using (Graphics itemGrfx = Graphics.FromImage(itemImage))
							{
								// Shifting by the element's negative location makes the item's
								// screen-space rectangle land at the bitmap's origin.
								TranslateGraphics(itemGrfx, -elementRect.X, -elementRect.Y);
								carouselItemUIElement.Draw(itemGrfx, elementRect, false, AlphaBlendMode.Disabled);

								if (colorMatrix == null)
								{
									//  The color matrix applied when drawing the image 
									//  scales the alpha level to the range [0..1].
									colorMatrix = new ColorMatrix();
									imageAttributes = new ImageAttributes();
								}
								// Alpha 128 gives a scale of about 0.502, so the item bitmap is
								// drawn at roughly half opacity.
								colorMatrix.Matrix33 = carouselItemUIElement.AlphaLevel / 255f;
								imageAttributes.SetColorMatrix(colorMatrix, ColorMatrixFlag.Default, ColorAdjustType.Bitmap);

								drawParams.Graphics.DrawImage(
									itemImage,
									elementRect,
									0, 0,
									elementRect.Width, elementRect.Height,
									GraphicsUnit.Pixel,
									imageAttributes);
							}
						}
					}
				}
				else
				{
					// Fully opaque items and non-item children such as buttons and path markers
					// draw normally, in collection order.
					childElement.DrawElement(ref drawParams);
				}
			}

			if (imageAttributes != null)
				imageAttributes.Dispose();
		}

		/// <summary>
		/// <para>Draws the foreground portion of the <see cref="UIElement"/>.</para>
		/// <para>This method is a helper method for the <see cref="Draw(Graphics, Rectangle)"/> 
		/// and the <see cref="DrawElement(Graphics, Rectangle, bool)"/> methods. You can override 
		/// this method to perform custom drawing of the element's foreground.</para>
		/// <para>Don't call this method to render - when the element is displayed on screen 
		/// the layout manager calls this method automatically and passes an appropriate clipping 
		/// rectangle and graphics surface. Note that you should not call this method and clip 
		/// it to an intersection rect since some elements may not be drawn at all if they have an 
		/// empty intersection rect with the clip region.</para>
		/// </summary>
		/// <param name="drawParams">Structure containing draw parameters; see <see cref="UIElementDrawParams"/> for details.</param>
		protected override void DrawForeground(ref UIElementDrawParams drawParams)
		{
			base.DrawForeground(ref drawParams);
			// The path is drawn after the base foreground, on top of the background; child
			// elements are drawn separately.
			this.DrawPath(ref drawParams);
		}

		/// <summary>
		/// <para>Initializes the specified appearance data member variable(s) based on the 
		/// element's current state. Override this method when you create your own derived element type 
		/// in order to provide the logic that will set up the appearance data for your element.</para>
		/// <para>This method is a virtual member of the <see cref="UIElement"/> class that you can override if you 
		/// are creating an element that derives from this class. Never call this method directly.</para>
		/// </summary>
		/// <remarks>
		/// <para>The base class implementation of this method initializes all properties of the 
		/// appearance affected by the element's state. If you are creating a derived type, you 
		/// always have the option of not calling the base's implementation of this method and 
		/// implementing all of your own initialization logic. However, you will seldom need to 
		/// not call the base class implementation since this method is called for each property 
		/// in the appearance that may be affected and you can simply skip the ones you don't 
		/// want to set.</para>
		/// </remarks>
		/// <param name="appearance">The appearance object to initialize; passed by reference.</param>
		/// <param name="requestedProps">Specifies which properties need to be resolved; passed by reference.</param>
		protected override void InitAppearance(ref AppearanceData appearance, ref AppearancePropFlags requestedProps)
		{
			// Carousel-level appearance is resolved first so the base class only fills properties
			// still left in requestedProps.
			this.Carousel.ResolveAppearance(ref appearance, ref requestedProps, States.None);
			base.InitAppearance(ref appearance, ref requestedProps);
		}

		/// <summary>
		/// Gets the key action mappings for the element.
		/// </summary>
		protected override KeyActionMappingsBase KeyActionMappings
		{
			get
			{
				return this.Carousel.KeyActionMappings;
			}
		}

		/// <summary>
		/// Invoked during the first phase of the process that occurs when a user clicks a the mouse.
		/// </summary>
		/// <param name="msgInfo">Info about the MouseDown message.</param>
		/// <returns>True to prevent further processing of the message.</returns>
		protected override bool OnPreMouseDown(ref MouseMessageInfo msgInfo)
		{
			UltraCarousel carousel = this.Carousel;

			// Clicking takes focus only when the control doesn't already contain it; any exception
			// while focusing is swallowed so the click still proceeds.
			if (carousel.Enabled && false == carousel.ContainsFocus)
			{
				try
				{
					if (Infragistics.Shared.DisposableObject.HasSamePublicKey(carousel.GetType()))
						Utilities.FocusControlWithoutScrollingIntoView(carousel);
					else
						carousel.Focus();
				}
				catch
				{
				}
			}

			// Returning false lets normal mouse-down processing continue.
			return false;
		}

		/// <summary>
		/// Different elements may have different action codes so this method is implemented 
		/// in different derived classes to perform the desired action.
		/// </summary>
		/// <param name="actionCode">Integer that defines the requested action</param>
		/// <param name="shift">True if shift was pressed</param>
		/// <param name="control">True if control was pressed</param>
		/// <returns>True if the action was performed</returns>
		protected override bool PerformKeyAction(Enum actionCode, bool shift, bool control)
		{
			return this.Carousel.PerformKeyAction((UltraCarouselAction)actionCode, shift, control);
		}

		/// <summary>
		/// <para>Initializes child elements by calling InitializeElement (typically) on each of them.</para>
		/// <para>This method will only be called if the element needs to have its child elements updated.
		/// The child elements are marked as needing an update through the <see cref="UIElement.DirtyChildElements()"/>
		/// or the <see cref="UIElement.DirtyChildElements(Boolean)"/> methods or because a property 
		/// was changed on this element that causes the child elements to be dirtied. When the control is 
		/// performing a layout (the <see cref="UIElement.PositionElement"/> method), this method will 
		/// be called before the window is scrolled into view (the 
		/// <see cref="UIElement.EnsureChildElementsAreRealized"/> method is called automatically by this method 
		/// if a UIElement overrride needs to scroll the window such as the <see cref="GridUIElement"/>).</para>
		/// </summary>
		protected override void PositionChildElements()
		{
			UltraCarousel carousel = this.Carousel;

			PathManager pathManager = carousel.PathManager;
			if (pathManager == null)
				return;

			carousel.Items.VerifyBoundItems();

			Metrics metrics = carousel.Metrics;
			metrics.VerifyVisibleRange();

			// Old children are kept so existing elements can be extracted and reused; clearing the
			// field makes ChildElements start a fresh collection.
			UIElementsCollection oldElements = this.ChildElements;
			this.childElementsCollection = null;
			// If the visible range is empty this length is zero, and the float division below
			// yields infinity or NaN rather than throwing.
			int visibleRangeLength = metrics.VisibleRangeEnd - metrics.VisibleRangeStart;
			int visibleRangeStart = metrics.VisibleRangeStart;
			Size itemSize = carousel.ItemSize;

			List<VisibleItemInfo> visibleItems = new List<VisibleItemInfo>(metrics.ItemsInVisibleRange);
			if (visibleItems.Count > 0)
			{
				#region Populate derived properties of each VisibleItemInfo instance
				foreach (VisibleItemInfo visibleItemInfo in visibleItems)
				{
					// The percentage is the item's offset within the visible range, e.g. position
					// 30 in a range starting at 10 with length 40 gives 0.5.
					float percentage = visibleItemInfo.Percentage = CarouselUtilities.Round((float)(visibleItemInfo.ActualPosition - visibleRangeStart) / visibleRangeLength);
					visibleItemInfo.PointOnPath = pathManager.GetPointAtPercentageAlongPath(percentage);
					visibleItemInfo.Scale = pathManager.GetScaleAtPercentageAlongPath(percentage);
					visibleItemInfo.Size = new Size(
						(int)(itemSize.Width * visibleItemInfo.Scale),
						(int)(itemSize.Height * visibleItemInfo.Scale));
					visibleItemInfo.Alpha = pathManager.GetAlphaAtPercentageAlongPath(percentage);
				}
				#endregion // Populate derived properties of each VisibleItemInfo instance

				#region Sort the records appropriately
				// Children added later draw on top, so this sort decides which items overlap
				// which; any other ordering leaves the items in their current order.
				switch (carousel.Path.ItemRenderingOrderResolved)
				{
					case ItemRenderingOrder.Opacity:
						visibleItems.Sort(VisibleItemInfo.AlphaSortComparer.Instance);
						break;
					case ItemRenderingOrder.Scale:
						visibleItems.Sort(VisibleItemInfo.ScaleSortComparer.Instance);
						break;
					case ItemRenderingOrder.Linear:
						visibleItems.Sort(VisibleItemInfo.ActualPositionComparer.Instance);
						break;
				}
				#endregion // Sort the records appropriately

				#region Add new child elements based on what was sorted above
				foreach (VisibleItemInfo visibleItemInfo in visibleItems)
				{
					CarouselItem carouselItem = carousel.VisibleItems[visibleItemInfo.VisibleItemIndex];
					Point pointOnPath = visibleItemInfo.PointOnPath;
					Size size = visibleItemInfo.Size;

					// Calculate the bounding rect of the element centered on the point on the path.
					int halfOfWidthRounded = (int)Math.Ceiling(size.Width / 2.0);
					int halfOfHeightRounded = (int)Math.Ceiling(size.Height / 2.0);
					Rectangle elementRect = new Rectangle(Point.Ceiling(pointOnPath), size);
					elementRect.Offset(-halfOfWidthRounded, -halfOfHeightRounded);

					// Matching on the carousel item reuses that item's element from the previous
					// layout instead of creating a new one.
					CarouselItemUIElement carouselItemUIElement
						= CarouselItemUIElement.ExtractExistingElement(oldElements, typeof(CarouselItemUIElement), true, carouselItem) as CarouselItemUIElement;

					if (carouselItemUIElement == null)
					{
						carouselItemUIElement = new CarouselItemUIElement(this, carouselItem);
					}
					else
					{
						carouselItemUIElement.Initialize(carouselItem);
					}

					carouselItemUIElement.AlphaLevel = visibleItemInfo.Alpha;
					carouselItemUIElement.ScaleFactor = visibleItemInfo.Scale;
					carouselItemUIElement.Value = new Infragistics.Win.FormattedLinkLabel.ParsedFormattedTextValue(carouselItem.Text);
					carouselItemUIElement.ItemInfo = visibleItemInfo;
					carouselItemUIElement.UseTextPlacement = false;
					carouselItemUIElement.ScaleImage = ScaleImage.Always;
					carouselItemUIElement.Rect = elementRect;
					this.ChildElements.Add(carouselItemUIElement);
				}
				#endregion // Add new child elements based on what was sorted above
			}

			// Buttons and designer markers are added after the items so they draw above them.
			this.AddButtons(oldElements, this.RectInsideBorders);

			this.AddDesignerElements(oldElements);
		}
		#endregion // Overrides

		#region Properties

		/// <summary>
		/// Gets the UIRole of this element.
		/// </summary>
		/// <value>The role of the element as defined by AppStylist. May be null for some elements.</value>
		public override UIRole UIRole
		{
			get
			{
				UltraCarouselRole role = this.Control is UltraCarousel
							? (this.Control as UltraCarousel).ComponentRole as UltraCarouselRole
							: null;

				return role != null ? role.GetRole("Carousel") : null;
			}
		}

		internal UltraCarousel Carousel
		{
			get
			{
				return this.Control as UltraCarousel;
			}
		}
		#endregion // Properties

		#region Private Methods

		#region AddButtons

		private void AddButtons(UIElementsCollection oldElements, Rectangle workRect)
		{
			UltraCarousel carousel = this.Carousel;
			if (carousel == null || carousel.ScrollButtons == ScrollButtons.None)
				return;

			SpinButtonTypes spinButtonTypes = carousel.SpinButtonTypesResolved;

			int numButtons = 0;
			// Each flag set in the resolved types adds a pair of buttons; a combined enum value
			// whose bits are all set also counts as a pair.
			foreach (SpinButtonTypes buttonType in Enum.GetValues(typeof(SpinButtonTypes)))
			{
				if ((spinButtonTypes & buttonType) == buttonType)
					numButtons += 2;
			}

			CarouselButtonsUIElement carouselButtonsUIElement = CarouselButtonsUIElement.ExtractExistingElement(oldElements, typeof(CarouselButtonsUIElement), true, null) as CarouselButtonsUIElement;
			if (carouselButtonsUIElement == null)
				carouselButtonsUIElement = new CarouselButtonsUIElement(this);

			Size scrollButtonSize = carousel.ScrollButtonSize;
			Orientation orientation = carousel.ScrollingOrientation;
			ContentAlignment scrollButtonsAlignment = carousel.ScrollButtonsAlignment;

			// The extra pixel along the scrolling axis is added to the strip length.
			Size size = (orientation == Orientation.Horizontal)
				? new Size(scrollButtonSize.Width * numButtons + 1, scrollButtonSize.Height)
				: new Size(scrollButtonSize.Width, scrollButtonSize.Height * numButtons + 1);

			carouselButtonsUIElement.SpinButtonTypes = spinButtonTypes;
			carouselButtonsUIElement.Orientation = orientation;

			int edgeSpacing = 3;
			int left = 0;
			int top = 0;

			// If we don't know where to position the elements based on the resolved alignment, then do nothing.
			//
			switch ( scrollButtonsAlignment )
			{
				case ContentAlignment.TopLeft:
				case ContentAlignment.MiddleLeft:
				case ContentAlignment.BottomLeft:
					left = workRect.X + edgeSpacing;
					break;
				case ContentAlignment.TopCenter:
				case ContentAlignment.MiddleCenter:
				case ContentAlignment.BottomCenter:
					left = workRect.X + (workRect.Width - size.Width) / 2;
					break;
				case ContentAlignment.TopRight:
				case ContentAlignment.MiddleRight:
				case ContentAlignment.BottomRight:
					left = workRect.Right - size.Width - edgeSpacing;
					break;
			}

			// If we don't know where to position the elements based on the resolved alignment, then do nothing.
			//
			switch ( scrollButtonsAlignment )
			{
				case ContentAlignment.TopLeft:
				case ContentAlignment.TopCenter:
				case ContentAlignment.TopRight:
					top = workRect.Y + edgeSpacing;
					break;
				case ContentAlignment.MiddleLeft:
				case ContentAlignment.MiddleCenter:
				case ContentAlignment.MiddleRight:
					top = workRect.Y + (workRect.Height - size.Height) / 2;
					break;
				case ContentAlignment.BottomLeft:
				case ContentAlignment.BottomCenter:
				case ContentAlignment.BottomRight:
					top = workRect.Bottom - size.Height - edgeSpacing;
					break;
			}

			carouselButtonsUIElement.Rect = new Rectangle(left, top, size.Width, size.Height);
			this.ChildElements.Add(carouselButtonsUIElement);
		}
		#endregion // AddButtons

		#region AddDesignerElements

		private void AddDesignerElements(UIElementsCollection oldElements)
		{
			UltraCarousel carousel = this.Carousel;

			this.AddPathPointElements(oldElements, carousel);
		}

		private bool ShouldShowPathPoint(UltraCarousel carousel, PathPointType pathPointType)
		{
			// True only when every bit of pathPointType is set in ShowPathPoints.
			return (int)pathPointType == ((int)carousel.ShowPathPoints & (int)pathPointType);
		}

		private void AddPathPointElements(UIElementsCollection oldElements, UltraCarousel carousel)
		{
			PathPointsToDisplay pathPointsToDisplay = carousel.ShowPathPoints;
			if (pathPointsToDisplay == PathPointsToDisplay.None)
				return;

			GraphicsPath path = this.Carousel.PathManager.Path;
			if (path == null)
				return;

			bool shouldShowPathStart = this.ShouldShowPathPoint(carousel, PathPointType.PathStart);
			bool shouldShowPathEnd = this.ShouldShowPathPoint(carousel, PathPointType.PathEnd);
			bool shouldShowPathPoint = this.ShouldShowPathPoint(carousel, PathPointType.PathPoint);
			bool shouldShowScalingStops = this.ShouldShowPathPoint(carousel, PathPointType.ScalingStop);
			bool shouldShowOpacityStops = this.ShouldShowPathPoint(carousel, PathPointType.OpacityStop);
			bool shouldShowItemSlots = this.ShouldShowPathPoint(carousel, PathPointType.ItemSlot);

			// The path has been flattened, so these are the polyline vertices; the first and last
			// vertices are tagged as start and end.
			for (int i = 0; i < path.PointCount; i++)
			{
				PointF pathPoint = path.PathPoints[i];

				PathPointType pointType;
				if (i == 0)
				{
					if (false == shouldShowPathStart)
						continue;

					pointType = PathPointType.PathStart;
				}
				else if (i == path.PointCount - 1)
				{
					if (false == shouldShowPathEnd)
						continue;

					pointType = PathPointType.PathEnd;
				}
				else
				{
					if (false == shouldShowPathPoint)
						continue;

					pointType = PathPointType.PathPoint;
				}

				this.AddPathPointUIElement(oldElements, pathPoint, pointType);
			}

			#region Scaling Stops
			if (shouldShowScalingStops)
			{
				List<PathScalingStop> sortedScalingStops = new List<PathScalingStop>(carousel.Path.ScalingStops);
				// Stops are added in descending order of scaling, so the smallest one is added
				// last and draws on top.
				sortedScalingStops.Sort(delegate(PathScalingStop s1, PathScalingStop s2)
					{ return s2.Scaling.CompareTo(s1.Scaling); });
				foreach (PathScalingStop pathScalingStop in sortedScalingStops)
				{
					PointF point = carousel.PathManager.GetPointAtPercentageAlongPath(pathScalingStop.Percentage);
					this.AddPathPointUIElement(oldElements, point, PathPointType.ScalingStop, pathScalingStop);
				}
			}
			#endregion // Scaling Stops

			#region Opacity Stops
			if (shouldShowOpacityStops)
			{
				List<PathOpacityStop> sortedOpacityStops = new List<PathOpacityStop>(carousel.Path.OpacityStops);
				// Likewise sorted by descending opacity, so the lowest-opacity marker is added
				// last.
				sortedOpacityStops.Sort(delegate(PathOpacityStop s1, PathOpacityStop s2)
					{ return s2.Opacity.CompareTo(s1.Opacity); });
				foreach (PathOpacityStop pathOpacityStop in sortedOpacityStops)
				{
					PointF point = carousel.PathManager.GetPointAtPercentageAlongPath(pathOpacityStop.Percentage);
					this.AddPathPointUIElement(oldElements, point, PathPointType.OpacityStop, pathOpacityStop);
				}
			}
			#endregion // Opacity Stops

			#region Item Slots
			if (shouldShowItemSlots)
			{
				int itemSlots = carousel.Path.ItemSlots;
				// Slot markers sit at the middle of each equal slice, e.g. four slots give 0.125,
				// 0.375, 0.625 and 0.875.
				float percentPerSlot = 1f / itemSlots;
				float percentOffset = percentPerSlot / 2.0f;
				for (int i = 0; i < itemSlots; ++i)
				{
					PointF point = carousel.PathManager.GetPointAtPercentageAlongPath(percentPerSlot * i + percentOffset);
					this.AddPathPointUIElement(oldElements, point, PathPointType.ItemSlot);
				}
			}
			#endregion // Item Slots
		}

		private PathPointUIElement AddPathPointUIElement(UIElementsCollection oldElements, PointF pathPoint, PathPointType pathPointType, object context = null)
		{
			// Existing markers are matched by their point, so a marker at the same location is
			// reused.
			PathPointUIElement pathPointUIElement = PathPointUIElement.ExtractExistingElement(oldElements, typeof(PathPointUIElement), true, pathPoint) as PathPointUIElement;
			if (pathPointUIElement == null)
			{
				pathPointUIElement = new PathPointUIElement(this, pathPoint, pathPointType, context);
			}
			else
			{
				pathPointUIElement.Initialize(pathPointType, context);
			}

			Image image = pathPointUIElement.GetImage();
			// These hold the full image size and are halved below, centring the marker image on
			// the point.
			float halfOfWidth = image.Width;
			float halfOfHeight = image.Height;

			pathPointUIElement.Rect = new Rectangle(
				(int)Math.Ceiling(pathPoint.X - halfOfWidth / 2),
				(int)Math.Ceiling(pathPoint.Y - halfOfHeight / 2),
				image.Width,
				image.Height);

			this.ChildElements.Add(pathPointUIElement);
			return pathPointUIElement;
		}
		#endregion // AddDesignerElements

		#region DrawPath

		private UIElementDrawParams DrawPath(ref UIElementDrawParams drawParams)
		{
			UltraCarousel carousel = this.Carousel;
			if (carousel.ShowPath)
			{
				GraphicsPath path = this.Carousel.PathManager.Path;

				if (path != null)
				{
					Color pathColor = carousel.PathColorResolved;
					int pathThickness = carousel.PathThicknessResolved;

					// Nothing is drawn for an empty or fully transparent colour or a non-positive
					// thickness.
					if ( ! pathColor.IsEmpty && pathColor.A != 0 && pathThickness > 0 )
					{
						SmoothingMode originalMode = drawParams.Graphics.SmoothingMode;
						try
						{
							drawParams.Graphics.SmoothingMode = SmoothingMode.AntiAlias;

							using ( Pen pen = new Pen( pathColor, pathThickness ))
							{
								drawParams.Graphics.DrawPath( pen, path );
							}
						}
						finally
						{
							// The smoothing mode is restored even if drawing throws, so later
							// drawing on the shared Graphics is unaffected.
							drawParams.Graphics.SmoothingMode = originalMode;
						}
					}
				}
			}

			return drawParams;
		} 
		#endregion // DrawPath

		#endregion // Private Methods

		#region Internal Methods

		internal static void TranslateGraphics(Graphics grfx, int xOffset, int yOffset)
		{
			Matrix graphicsTransform = grfx.Transform;
			// Prepend applies the offset before any transform already on the Graphics, so it works
			// in the caller's coordinate space.
			graphicsTransform.Translate((float)xOffset, (float)yOffset, MatrixOrder.Prepend);
			grfx.Transform = graphicsTransform;
			graphicsTransform.Dispose();

			// The rendering origin is shifted too, so hatch and dither patterns stay aligned with
			// the moved content.
			Point renderingOrigin = grfx.RenderingOrigin;
			renderingOrigin.Offset(xOffset, yOffset);
			grfx.RenderingOrigin = renderingOrigin;
		}
		#endregion // Internal Methods
	}
}
