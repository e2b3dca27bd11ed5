/*
 * Draws a spreadsheet pane's worksheet shapes, pictures and charts as UI elements inside a
 * dedicated element layer. The layer creates a single ShapeContainer on the first measure pass and
 * sizes it on arrange. The container then asks a PaneShapeVisualManager for the visible shapes and
 * copies each shape's bounds, rotation, flips, zoom and draw version into an element made for it.
 * Geometric shapes turn their geometry commands into GraphicsPaths through GraphicsPathBuilder,
 * draw them under a rotate and flip transform, and host any text in a child formatted-text
 * element. Charts are painted from a hidden WinForms chart control into a bitmap; that control is
 * created later through a queued expensive operation, and a placeholder is drawn until it exists.
 * A pane observer dirties the container's children when shapes change, and changes to draw
 * version, size or zoom drop cached paths so the next pass rebuilds them.
 */
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Linq;
using System.Windows.Forms;
using Infragistics.Controls.Primitives;
using Infragistics.Documents.Excel;
using Infragistics.Documents.OfficeOpenXml.Core;
using Infragistics.Win.FormattedLinkLabel;
using Infragistics.Win.UltraWinSpreadsheet.UIElements;

namespace Infragistics.Controls.Grids.Core
{
    /// <summary>
    /// Element layer registered as the pane's predefined shapes layer. It owns the pane observer
    /// and the one ShapeContainer that hosts every shape element.
    /// </summary>
    internal class SpreadsheetPaneShapeLayer : Infragistics.Controls.Primitives.ElementLayer<SpreadsheetPane>
    {
        /// <summary>
        /// Created in the constructor and disposed in Dispose; its callback only touches the
        /// container once that exists.
        /// </summary>
        private ShapeLayerObserver _observer;
        /// <summary>
        /// Stays null until the first MeasureOverride, and ArrangeOverride expects it to be set by
        /// then, so measure must run before arrange.
        /// </summary>
        private ShapeContainer _container;

        internal SpreadsheetPaneShapeLayer(SpreadsheetPane pane, Infragistics.Controls.Primitives.IElementLayerView view)
            : base(pane, view, PredefinedSpreadsheetLayers.Shapes)
        {
            // Notifications can arrive before the first measure, hence the null check. The flag
            // passed is false while the container is in the middle of drawing and true otherwise.
            _observer = new ShapeLayerObserver(pane, () => { if (_container != null) _container.DirtyChildElements(!_container.IsDrawing); });
        }

        protected internal override Infragistics.Portable.Rect ArrangeOverride(Infragistics.Portable.Size finalSize)
        {
            // The layer always reports that it fills the whole final size from the origin,
            // whatever the shapes occupy.
            Infragistics.Portable.Rect finalRect = new Infragistics.Portable.Rect(0, 0, finalSize.Width, finalSize.Height);

            Rectangle area = this.ToView().Rect;

            // The container sits at the view's location with the final size converted to integers
            // by ToSpreadsheetInt. VerifyChildElements then runs the container's
            // PositionChildElements if its children were dirtied, which lays out every shape
            // element.
            this._container.Rect = new Rectangle(area.X, area.Y, SpreadsheetUtilities.ToSpreadsheetInt(finalSize.Width), SpreadsheetUtilities.ToSpreadsheetInt(finalSize.Height));
            this._container.VerifyChildElements();
            return finalRect;
        }

        protected internal override Infragistics.Portable.Size MeasureOverride(Infragistics.Portable.Size availableSize)
        {
            Infragistics.Win.UIElement parentElement = this.ToView();
            // The container is created once and reused on every later measure pass.
            if (this._container == null)
                this._container = new ShapeContainer(this, parentElement);

            // The container is added to the view element's child collection on each measure pass.
            parentElement.ChildElements.Add(this._container);

            // An empty desired size is returned; the layer's actual area comes from arrange.
            return default(Infragistics.Portable.Size);
        }

        public override void Dispose()
        {
            // The base layer is disposed first, then the observer so no more dirty callbacks
            // arrive, then the container with its shape elements.
            base.Dispose();
            this._observer.Dispose();
            if (this._container != null)
                this._container.Dispose();
        }

        /// <summary>
        /// Drawing data for one path of a shape's geometry. DrawBackColor fills it with Fill, then
        /// SecondFill on top, then strokes it with Outline; a null fill or outline skips that step.
        /// </summary>
        internal struct ShapePathInfo
        {
            internal System.Drawing.Drawing2D.GraphicsPath Path;
            internal Infragistics.Documents.Excel.ShapeFill Fill;
            internal Infragistics.Documents.Excel.ShapeOutline Outline;
            internal Infragistics.Documents.Excel.ShapeFill SecondFill;
        }

        /// <summary>
        /// Common base of every shape element. It keeps the Excel shape and its SpreadsheetShape,
        /// plus the geometry values that ShapeContainer.PositionChildElements writes on every
        /// layout pass. Changes to DrawVersion go to OnDrawVersionChanged, and changes to
        /// ShapeWidth, ShapeHeight or Zoom go to OnShapeSizeChanged, so subclasses can drop cached
        /// drawing data. Pens and brushes come from the pane owner's render cache and are null when
        /// no pane is available.
        /// </summary>
        internal abstract class ShapeElementBase : Infragistics.Win.UIElement
        {
            /// <summary>
            /// Mirrors SpreadsheetShape.DrawVersion as copied in by the container; only a differing
            /// value counts as a change.
            /// </summary>
            private int _drawVersion;

            private Infragistics.Documents.Excel.WorksheetShape _shape;
            private SpreadsheetShape _ssShape;

            /// <summary>
            /// Set by the container each pass. Rotation is in degrees, CenterX and CenterY are the
            /// unrotated shape center in container coordinates, and BorderOverflow is the pixel
            /// width the outline reaches past the shape bounds at the current zoom.
            /// </summary>
            internal bool FlipHorizontal;
            internal bool FlipVertical;
            internal float Rotation;
            internal float CenterX;
            internal float CenterY;
            internal float BorderOverflow;
            /// <summary>
            /// Unrotated shape size in zoomed pixels, taken from SpreadsheetShape.Bounds.
            /// </summary>
            private float _shapeWidth;
            private float _shapeHeight;
            private float _zoom;

            /// <summary>
            /// Called on a draw version change and on Dispose; subclasses release or reset whatever
            /// they built for the previous version.
            /// </summary>
            protected abstract void OnDrawVersionChanged();

            protected ShapeElementBase(Infragistics.Documents.Excel.WorksheetShape shape, SpreadsheetShape ssShape, ShapeContainer parent)
                : base(parent)
            {
                this._shape = shape;
                this._ssShape = ssShape;
                // The Excel shape becomes the element's primary context, so the element can be
                // identified by the shape it shows.
                this.PrimaryContext = shape;
            }

            public override void Dispose()
            {
                base.Dispose();
                // Running OnDrawVersionChanged here lets subclasses release per-element resources,
                // such as ShapeElement's GraphicsPaths, when the element goes away.
                this.OnDrawVersionChanged();
            }

            /// <summary>
            /// The cast assumes every shape element is parented directly by a ShapeContainer, which
            /// is how PaneShapeVisualManager.CreateVisual builds them.
            /// </summary>
            internal ShapeContainer Container { get { return (ShapeContainer)this.Parent; } }

            internal int DrawVersion
            {
                get
                {
                    return _drawVersion;
                }
                set
                {
                    // Layout copies the version on every pass, so the equality check keeps an
                    // unchanged version from discarding caches each time.
                    if (value != _drawVersion)
                    {
                        _drawVersion = value;
                        this.OnDrawVersionChanged();
                    }
                }
            }
            /// <summary>
            /// Uses the remainder after dividing by 360. For example, 720 degrees gives 0, which
            /// needs no transform without flips, while -90 gives -90, which does.
            /// </summary>
            internal bool NeedsTransform { get { return this.Rotation % 360 != 0 || this.FlipVertical || this.FlipHorizontal; } }
            internal Infragistics.Documents.Excel.WorksheetShape Shape { get { return _shape; } }
            internal SpreadsheetShape SpreadsheetShape { get { return _ssShape; } }

            internal float ShapeWidth
            {
                get { return _shapeWidth; }
                set
                {
                    // An exact float comparison, so any change in size, however small, leads to
                    // OnShapeSizeChanged.
                    if (value != _shapeWidth)
                    {
                        _shapeWidth = value;
                        this.OnShapeSizeChanged();
                    }
                }
            }
            internal float ShapeHeight
            {
                get { return _shapeHeight; }
                set
                {
                    if (value != _shapeHeight)
                    {
                        _shapeHeight = value;
                        this.OnShapeSizeChanged();
                    }
                }
            }
            internal float Zoom
            {
                get { return _zoom; }
                set
                {
                    if (value != _zoom)
                    {
                        _zoom = value;
                        this.OnShapeSizeChanged();
                    }
                }
            }

            /// <summary>
            /// Returns null for a no-outline outline, and also for any outline type other than
            /// solid, because only ShapeOutlineSolid produces a pen. A solid pen is looked up in
            /// the render cache by the outline object and is created only on a miss. Its width
            /// converts the outline's EMU width to twips and then to pixels, clamps it to at least
            /// 1, and multiplies by pixelSize. For example, a width that converts to 0.4 px at zoom
            /// 1.5 is clamped to 1, giving a 1.5 px pen.
            /// </summary>
            private static System.Drawing.Pen CreateShapeOutlinePen(Worksheet worksheet, ShapeOutline resolvedOutline, float pixelSize, SpreadsheetRenderCache renderCache)
            {
                if (resolvedOutline is ShapeOutlineNoOutline)
                    return null;

                System.Drawing.Pen actualOutlinePen = null;
                if (resolvedOutline is ShapeOutlineSolid)
                {
                    // Reuse the pens.
                    actualOutlinePen = renderCache.GetCachedResource<System.Drawing.Pen>(true, resolvedOutline);
                    if (actualOutlinePen == null)
                    {
                        ShapeOutlineSolid solidOutline = (ShapeOutlineSolid)resolvedOutline;

                        Workbook workbook = worksheet == null ? null : worksheet.Workbook;

                        WorkbookColorInfo colorInfo = solidOutline.ColorInfo;
                        // Brushes are cached by the color info object, so outlines using the same
                        // color info share one SolidBrush.
                        System.Drawing.SolidBrush brush = renderCache.GetCachedResource<System.Drawing.SolidBrush>(true, colorInfo);
                        if (brush == null)
                        {
                            // The color is resolved against the worksheet's workbook, or against
                            // null when no worksheet is available.
                            brush = new System.Drawing.SolidBrush(colorInfo.GetResolvedColorInternal(workbook, false, true).ToNative());
                            renderCache.CacheResource<System.Drawing.SolidBrush>(true, brush, colorInfo);
                        }

                        double pixels = Utilities.EMUToTwips(solidOutline.WidthInternal);
                        pixels = Math.Max(Workbook.ConvertTwipsToPixels(worksheet.Workbook, pixels, true, true), 1);
                        actualOutlinePen = new System.Drawing.Pen(brush, pixelSize * (float)pixels);

                        renderCache.CacheResource<System.Drawing.Pen>(true, actualOutlinePen, resolvedOutline);
                    }
                }

                return actualOutlinePen;
            }

            #region GetOutlinePen

            /// <summary>
            /// Uses the outline that SpreadsheetUtilities reports for this element's own shape.
            /// </summary>
            protected System.Drawing.Pen GetOutlinePen()
            {
                return this.GetOutlinePen(SpreadsheetUtilities.GetShapeOutline(this.Shape));
            }

            /// <summary>
            /// Returns null when the outline is null or the layer no longer has a pane. Otherwise
            /// the pen width is scaled by the row scroll region's zoom level.
            /// </summary>
            protected System.Drawing.Pen GetOutlinePen(Infragistics.Documents.Excel.ShapeOutline outline)
            {
                System.Drawing.Pen outlinePen = null;
                if (outline != null)
                {
                    SpreadsheetPane pane = this.Container.Generator.ViewModel;
                    if (pane != null)
                        outlinePen = CreateShapeOutlinePen(this.Shape.Worksheet, outline, (float)pane.RowScrollRegion.ZoomLevel, pane.Owner.RenderCache);
                }

                return outlinePen;
            }

            #endregion //GetOutlinePen

            #region GetShapeBrush

            /// <summary>
            /// Uses the fill that SpreadsheetUtilities reports for this element's own shape.
            /// </summary>
            protected System.Drawing.Brush GetShapeBrush(System.Drawing.RectangleF fillRect)
            {
                return this.GetShapeBrush(fillRect, SpreadsheetUtilities.GetShapeFill(this.Shape));
            }

            /// <summary>
            /// Returns null for a null fill or a missing pane. Otherwise fillRect is handed to
            /// CreateShapeFillBrush as the area the brush is built for, along with the pane owner's
            /// render cache.
            /// </summary>
            protected System.Drawing.Brush GetShapeBrush(System.Drawing.RectangleF fillRect, Infragistics.Documents.Excel.ShapeFill fill)
            {
                System.Drawing.Brush brush = null;
                if (fill != null)
                {
                    SpreadsheetPane pane = this.Container.Generator.ViewModel;
                    if (pane != null)
                    {
                        // Use the render cache to cache the brushes.
                        brush = Infragistics.Win.UltraWinSpreadsheet.SpreadsheetUtilities.CreateShapeFillBrush(this.Shape.Worksheet, fill, fillRect, pane.Owner.RenderCache);
                    }
                }

                return brush;
            }

            #endregion //GetShapeBrush

            /// <summary>
            /// Called by the container right after all geometry fields are set and the element is
            /// added, so subclasses can build drawing data at the current size.
            /// </summary>
            internal virtual void Initialize()
            {
            }

            /// <summary>
            /// Adds the render cache's short-term disposable cache to the draw's disposable
            /// resources. Pens and brushes obtained afterwards in this draw are then tied to that
            /// draw.
            /// </summary>
            protected void OnBeforeDrawShape(ref Infragistics.Win.UIElementDrawParams drawParams)
            {
                SpreadsheetPane pane = this.Container.Generator.ViewModel;
                if (pane != null)
                {
                    SpreadsheetRenderCache renderCache = pane.Owner.RenderCache;
                    drawParams.draw.AddDisposableResource(renderCache.GetShortTermDisposableCache());
                }
            }

            /// <summary>
            /// Does nothing by default; ShapeElement overrides it to drop its paths.
            /// </summary>
            protected virtual void OnShapeSizeChanged() { }
        }

        /// <summary>
        /// Element for geometric shapes. Initialize builds one GraphicsPath per geometry path
        /// through ShapeGeometry.Build, and DrawBackColor paints those paths in shape-local
        /// coordinates under a rotate and flip transform. Shape text lives in a child
        /// ShapeFormattedTextUIElement placed by PositionChildElements. Paths, the text rect and
        /// the parsed text are kept until the draw version, size or zoom changes.
        /// </summary>
        internal class ShapeElement : ShapeElementBase
        {
            #region Member Variables

            /// <summary>
            /// Null means the paths must be rebuilt. An empty list means they were built, or the
            /// shape has no worksheet, and nothing will be drawn.
            /// </summary>
            private List<ShapePathInfo> _paths;

            private SpreadsheetFormattedTextUIElement _formattedTextUIElement;
            private ParsedFormattedTextValue _formattedText;

            /// <summary>
            /// Text area returned by the geometry, in shape-local pixels and already flipped. It is
            /// Empty when there is no text area or after a draw version change.
            /// </summary>
            internal Rectangle OriginalTextRect;

            /// <summary>
            /// Center of the text area after rotation about the shape center, in container
            /// coordinates, as computed by the container.
            /// </summary>
            internal float TextCenterX;
            internal float TextCenterY;
            /// <summary>
            /// Whole-pixel bounding box of the rotated text area; the text child clips to it when
            /// the shape is rotated.
            /// </summary>
            internal Rectangle RotatedTextRect;

            #endregion //Member Variables

            #region Constructor

            internal ShapeElement(Infragistics.Documents.Excel.WorksheetShape shape, SpreadsheetShape ssShape, ShapeContainer parent)
                : base(shape, ssShape, parent)
            {
            }

            #endregion //Constructor

            #region Base Class Overrides

            #region DrawBackColor

            protected override void DrawBackColor(ref Infragistics.Win.UIElementDrawParams drawParams)
            {
                // Nothing is drawn until Initialize has built the path list.
                if (this._paths == null)
                    return;

                // Local rectangles start at the origin because the transform below maps (0,0) to
                // the shape's unrotated top-left corner. When an outline is present the brush area
                // grows half a pixel on each side; for example, 100x50 becomes (-0.5,-0.5,101,51).
                RectangleF fillRect = new RectangleF(0, 0, this.ShapeWidth, this.ShapeHeight);
                RectangleF outlineRect = RectangleF.Inflate(fillRect, 0.5f, 0.5f);
                System.Drawing.Graphics graphics = drawParams.Graphics;

                this.OnBeforeDrawShape(ref drawParams);

                // The state is saved so the transform and anti-aliasing stay within this shape and
                // do not reach sibling elements.
                GraphicsState prevState = graphics.Save();
                graphics.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.AntiAlias;

                // Transforms run in this order: move to the shape center, rotate, mirror through a
                // negative scale, then shift back by half the size. For example, with center
                // (200,120), size 100x40 and no rotation, local (0,0) lands at (150,100); a
                // horizontal flip makes local (0,0) land at (250,100).
                graphics.TranslateTransform(this.CenterX, this.CenterY);
                graphics.RotateTransform(this.Rotation);
                graphics.ScaleTransform(this.FlipHorizontal ? -1 : 1, this.FlipVertical ? -1 : 1);
                graphics.TranslateTransform(-this.ShapeWidth / 2, -this.ShapeHeight / 2);

                // Paths are painted in list order, so later paths cover earlier ones.
                for (int i = 0; i < this._paths.Count; i++)
                {
                    ShapePathInfo pathInfo = this._paths[i];

                    // The pen is fetched first because whether it exists decides which rectangle
                    // the brushes are built for.
                    System.Drawing.Pen outlinePen = this.GetOutlinePen(pathInfo.Outline);
                    RectangleF currentFillRect = outlinePen != null ? outlineRect : fillRect;
                    System.Drawing.Brush brush = this.GetShapeBrush(currentFillRect, pathInfo.Fill);
                    System.Drawing.Brush secondFillBrush = this.GetShapeBrush(currentFillRect, pathInfo.SecondFill);

                    // The first fill is painted, then the second fill over it, then the outline on
                    // top so the fills never cover it.
                    if (brush != null)
                        graphics.FillPath(brush, pathInfo.Path);

                    if (secondFillBrush != null)
                        graphics.FillPath(secondFillBrush, pathInfo.Path);

                    if (outlinePen != null)
                        graphics.DrawPath(outlinePen, pathInfo.Path);
                }

                graphics.Restore(prevState);
            }

            #endregion //DrawBackColor

            internal override void Initialize()
            {
                base.Initialize();
                this.InitializePaths();
            }

            #region OnDrawVersionChanged

            /// <summary>
            /// Releases everything built for the old version: the paths are disposed, the text rect
            /// is reset, the parsed text is dropped, and the children are dirtied.
            /// </summary>
            protected override void OnDrawVersionChanged()
            {
                // The GraphicsPaths are stored per element. Sharing them between elements would result in an 
                // InvalidOperationException if the elements are drawn on different threads.
                if (this._paths != null)
                {
                    var paths = this._paths;
                    // The field is cleared before the paths are disposed, so it never points at
                    // disposed paths.
                    this._paths = null;

                    foreach (var path in paths)
                        path.Path.Dispose();
                }

                // With an Empty text rect the container skips text placement until InitializePaths
                // has computed it again.
                this.OriginalTextRect = Rectangle.Empty;
                if (this._formattedText != null)
                {
                    this._formattedText = null;
                }

                // Dirtying the children makes the next PositionChildElements parse the text again
                // and re-place the text element.
                this.DirtyChildElements(!this.IsDrawing);
            }

            #endregion //OnDrawVersionChanged

            #region OnShapeSizeChanged

            /// <summary>
            /// Paths are built in pixels at a given size, so any change in width, height or zoom
            /// rebuilds them, just like a new draw version.
            /// </summary>
            protected override void OnShapeSizeChanged()
            {
                base.OnShapeSizeChanged();
                this.OnDrawVersionChanged();
            }

            #endregion //OnShapeSizeChanged

            #region PositionChildElements

            /// <summary>
            /// Rebuilds the child list on each pass. Text is parsed only when the shape has text
            /// and no parsed value is cached. The text element gets the unrotated text size
            /// centered on TextCenterX and TextCenterY, and any rotation is applied later, when it
            /// draws its children.
            /// </summary>
            protected override void PositionChildElements()
            {
                base.PositionChildElements();
                this.ChildElements.Clear();

                WorksheetShapeWithText shapeWithText = this.Shape as WorksheetShapeWithText;
                bool hasText = shapeWithText != null && shapeWithText.HasText;

                // The parsed text is cached until OnDrawVersionChanged clears it, so repeated
                // layouts reuse it.
                if (hasText && this._formattedText == null)
                {
                    SpreadsheetPane pane = this.Container.Generator.ViewModel;
                    if (pane != null)
                    {
                        // Cache these variables.
                        FormattedText formattedText = shapeWithText.Text;
                        Workbook workbook = ((WorksheetShape)shapeWithText).Worksheet.Workbook;
                        Infragistics.Win.UltraWinSpreadsheet.WfSpreadsheetRenderCache renderCache = (Infragistics.Win.UltraWinSpreadsheet.WfSpreadsheetRenderCache)pane.Owner.RenderCache;

                        // Text is parsed at the column scroll region's zoom level through the
                        // WinForms render cache, which this cast requires.
                        this._formattedText = renderCache.CreateParsedFormattedText(formattedText, false, pane.ColumnScrollRegion.ZoomLevel, true);
                    }
                    else
                    {
                        // Without a pane the text cannot be parsed, so the shape is handled as if
                        // it had no text.
                        hasText = false;
                    }
                }

                // A shape without text loses its text element: the element is disposed and nothing
                // is added to the children.
                if (!hasText)
                {
                    this._formattedText = null;
                    if (this._formattedTextUIElement != null)
                        this._formattedTextUIElement.Dispose();

                    this._formattedTextUIElement = null;
                    return;
                }

                if (this._formattedTextUIElement == null)
                    this._formattedTextUIElement = new ShapeFormattedTextUIElement(this);

                this._formattedTextUIElement.Value = this._formattedText;

                // The rectangle is centered on the rotated text center and truncated to integers.
                // For example, TextCenterX 150 with width 81 gives X = (int)109.5 = 109.
                this._formattedTextUIElement.Rect = new Rectangle(
                    (int)(this.TextCenterX - this.OriginalTextRect.Width / 2.0),
                    (int)(this.TextCenterY - this.OriginalTextRect.Height / 2.0),
                    this.OriginalTextRect.Width,
                    this.OriginalTextRect.Height);

                // Use the VerticalTextAlignment instead of the VerticalCellAlignment, since the 
                // meaning of Distributed is slightly different.
                VerticalCellAlignment valign;
                // Only Top, Center and Bottom map directly; every other value falls back to Top.
                switch (shapeWithText.Text.VerticalAlignment)
                {
                    case VerticalTextAlignment.Top:
                        valign = VerticalCellAlignment.Top;
                        break;

                    case VerticalTextAlignment.Center:
                        valign = VerticalCellAlignment.Center;
                        break;

                    case VerticalTextAlignment.Bottom:
                        valign = VerticalCellAlignment.Bottom;
                        break;

                    default:
                        valign = VerticalCellAlignment.Top;
                        break;
                }
                Infragistics.Win.UltraWinSpreadsheet.SpreadsheetUtilities.InitializeVerticalAlignment(this._formattedTextUIElement, valign);

                this.ChildElements.Add(this._formattedTextUIElement);
            }

            #endregion //PositionChildElements

            #endregion //Base Class Overrides

            #region Private/Internal Methods

            #region BuildPaths

            /// <summary>
            /// Callback that ShapeGeometry.Build calls for a geometry path. It feeds each path
            /// command to a GraphicsPathBuilder with the given scale factors and appends the
            /// resulting path and its fill and outline to the element's list. InitializePaths
            /// creates that list before calling Build, and this method relies on it.
            /// </summary>
            private static void BuildPaths(ShapeElement element, Worksheet worksheet, CT_Path2D path, ShapeGuideVariables variables, double scaleX, double scaleY, ShapeFill actualFill, ShapeOutline actualOutline, ShapeFill secondFill)
            {
                ShapePathInfo pathInfo = new ShapePathInfo();
                pathInfo.Fill = actualFill;
                pathInfo.Outline = actualOutline;
                pathInfo.SecondFill = secondFill;

                System.Drawing.Drawing2D.GraphicsPath graphicsPath = new System.Drawing.Drawing2D.GraphicsPath();
                GraphicsPathBuilder builder = new GraphicsPathBuilder(graphicsPath, scaleX, scaleY);
                for (int i = 0; i < path.Commands.Count; i++)
                {
                    // Each command visits the builder, which adds the matching GraphicsPath
                    // segment; the bool result is not used.
                    path.Commands[i].Accept<ShapeGuideVariables, bool>(builder, variables);
                }

                pathInfo.Path = graphicsPath;
                element._paths.Add(pathInfo);
            }

            #endregion //BuildPaths

            #region InitializePaths

            /// <summary>
            /// Runs at most once per draw version: an existing list means the paths are current.
            /// The pixel size is converted to twips for the geometry, which builds the paths
            /// through BuildPaths and returns the text area. A shape without a worksheet keeps an
            /// empty list and an Empty text rect.
            /// </summary>
            private void InitializePaths()
            {
                if (this._paths == null)
                    this._paths = new List<ShapePathInfo>();
                else
                    return;

                Infragistics.Documents.Excel.WorksheetShape shape = this.Shape;
                if (shape == null || shape.Worksheet == null)
                    return;

                Workbook workbook = shape.Worksheet.Workbook;

                // ShapeWidth and ShapeHeight are zoomed pixels; the geometry is given the same
                // size in twips.
                double widthTwips = Workbook.ConvertPixelsToTwips(workbook, this.ShapeWidth, false);
                double heightTwips = Workbook.ConvertPixelsToTwips(workbook, this.ShapeHeight, false);

                Infragistics.Portable.Rect textRect = ShapeGeometry.Build<ShapeElement>(this, widthTwips, heightTwips, shape, BuildPaths);
                // The text area is mirrored within the shape's own bounds so it follows the
                // flipped geometry.
                if (this.FlipVertical || this.FlipHorizontal)
                    textRect = ShapeVisualManager.Flip(textRect, new Infragistics.Portable.Rect(0, 0, this.ShapeWidth, this.ShapeHeight), this.FlipHorizontal, this.FlipVertical);

                // ToNative turns the portable rect into an integer Rectangle, which
                // PositionChildElements and the container then use.
                this.OriginalTextRect = textRect.ToNative();
            }

            #endregion //InitializePaths

            #endregion //Private/Internal Methods
        }

        /// <summary>
        /// Text child of a ShapeElement. When the shape is rotated or flipped, it applies the
        /// shape's transform around the text center and adjusts clipping and wrapping to match.
        /// </summary>
        internal class ShapeFormattedTextUIElement : SpreadsheetFormattedTextUIElement
        {
            internal ShapeFormattedTextUIElement(ShapeElement parent)
                : base(parent)
            {
            }

            private ShapeElement ShapeElement { get { return (ShapeElement)this.Parent; } }

            /// <summary>
            /// When the shape is rotated, children clip to the rotated text bounding box rather
            /// than the unrotated rectangle, which would cut off the turned glyphs.
            /// </summary>
            protected override Rectangle ClipRectChildren
            {
                get
                {
                    ShapeElement shapeElement = this.ShapeElement;
                    if (shapeElement != null && shapeElement.Rotation != 0)
                        return shapeElement.RotatedTextRect;

                    return base.ClipRectChildren;
                }
            }

            protected internal override Win.GdiDrawStringFlags GdiDrawStringFlags
            {
                get
                {
                    Win.GdiDrawStringFlags flags = base.GdiDrawStringFlags;
                    // With a transform in place, GDI string clipping is turned off and wrapping is
                    // turned on. The text then wraps within its unrotated width, and only the
                    // rotated clip rectangle limits it.
                    if (this.ShapeElement != null && this.ShapeElement.NeedsTransform)
                    {
                        flags |= Win.GdiDrawStringFlags.NoClip;
                        flags &= ~Infragistics.Win.GdiDrawStringFlags.NoWrap;
                    }
                    return flags;
                }
            }

            /// <summary>
            /// Draws the text under the shape's transform. The state stays null when no transform
            /// is needed, so nothing is restored in that case, and the finally block restores the
            /// graphics even if drawing throws.
            /// </summary>
            protected override void DrawChildElements(ref Infragistics.Win.UIElementDrawParams drawParams)
            {
                ShapeElement shapeElement = this.ShapeElement;

                GraphicsState state = null;
                try
                {
                    if (shapeElement != null && shapeElement.NeedsTransform)
                    {
                        System.Drawing.Graphics graphics = drawParams.Graphics;
                        state = graphics.Save();

                        // The transform pivots on the text center. The unrotated text rectangle is
                        // centered there, so it turns in place around that point.
                        graphics.TranslateTransform(shapeElement.TextCenterX, shapeElement.TextCenterY);
                        graphics.ScaleTransform(shapeElement.FlipVertical ? -1 : 1, shapeElement.FlipVertical ? -1 : 1);
                        graphics.RotateTransform(shapeElement.Rotation);
                        graphics.TranslateTransform(-shapeElement.TextCenterX, -shapeElement.TextCenterY);
                    }

                    base.DrawChildElements(ref drawParams);
                }
                finally
                {
                    if (state != null)
                        drawParams.Graphics.Restore(state);
                }
            }
        }

        /// <summary>
        /// Turns shape geometry commands into GraphicsPath segments, scaling every x by ScaleX and
        /// every y by ScaleY. The current point that each segment starts from comes from the base
        /// class as LastX and LastY.
        /// </summary>
        internal class GraphicsPathBuilder : ShapeGeometryPathBuilder
        {
            #region Member Variables

            private readonly System.Drawing.Drawing2D.GraphicsPath _path;

            #endregion //Member Variables

            #region Constructor

            internal GraphicsPathBuilder(System.Drawing.Drawing2D.GraphicsPath path, double scaleX, double scaleY)
                : base(scaleX, scaleY, 0, 0)
            {
                this._path = path;
            }

            #endregion //Constructor

            #region Base Class Overrides

            #region ArcTo

            protected override void ArcTo(double centerX, double centerY, double wr, double hr, double stAng, double swAng)
            {
                // An arc on an ellipse with a zero radius is skipped, so it adds nothing to the
                // path.
                if (wr == 0 || hr == 0)
                    return;

                // AddArc takes the bounding box of the full ellipse: the center minus the radius,
                // with twice the radius as the size. For example, center (50,30), radii 20 and 10
                // and a scale of 2 give (60,40,80,40). The angles are passed through unscaled.
                this._path.AddArc(
                    (float)(ScaleX * (centerX - wr)), 
                    (float)(ScaleY * (centerY - hr)), 
                    (float)(ScaleX * (wr * 2)), 
                    (float)(ScaleY * (hr * 2)), 
                    (float)stAng, 
                    (float)swAng);
            }

            #endregion //ArcTo

            #region CloseFigure

            protected override void CloseFigure()
            {
                this._path.CloseFigure();
            }

            #endregion //CloseFigure

            #region CubicBezierTo

            /// <summary>
            /// The curve starts at the current point and runs through both control points to the
            /// end point, all scaled.
            /// </summary>
            protected override void CubicBezierTo(double x1, double y1, double x2, double y2, double x3, double y3)
            {
                this._path.AddBezier(
                    (float)(ScaleX * LastX),
                    (float)(ScaleY * LastY),
                    (float)(ScaleX * x1),
                    (float)(ScaleY * y1),
                    (float)(ScaleX * x2),
                    (float)(ScaleY * y2),
                    (float)(ScaleX * x3),
                    (float)(ScaleY * y3));
            }

            #endregion //CubicBezierTo

            #region LineTo

            protected override void LineTo(double x, double y)
            {
                // Each line starts at the current point and ends at the scaled target.
                this._path.AddLine((float)(ScaleX * LastX), (float)(ScaleY * LastY), (float)(ScaleX * x), (float)(ScaleY * y));
            }

            #endregion //LineTo

            #region MoveTo

            /// <summary>
            /// No point is added to the path here. Only a new figure is started, and later segments
            /// take their start from LastX and LastY.
            /// </summary>
            protected override void MoveTo(double x, double y)
            {
                this._path.StartFigure();
            }

            #endregion //MoveTo

            #endregion //Base Class Overrides
        }

        /// <summary>
        /// Element for worksheet pictures. It draws the outline, then the fill, then the stretched
        /// image, all within the shape rectangle under the shape's rotation and flips. It keeps no
        /// cached drawing data.
        /// </summary>
        internal class ImageShapeElement : ShapeElementBase
        {
            internal ImageShapeElement(Infragistics.Documents.Excel.WorksheetImage shape, SpreadsheetShape ssShape, ShapeContainer parent)
                : base(shape, ssShape, parent)
            {
            }

            /// <summary>
            /// Nothing is cached per draw version, so there is nothing to release.
            /// </summary>
            protected override void OnDrawVersionChanged()
            {
            }

            /// <summary>
            /// The background is left empty; all painting happens in DrawImage.
            /// </summary>
            protected override void DrawBackColor(ref Infragistics.Win.UIElementDrawParams drawParams)
            {
            }

            protected override void DrawImage(ref Infragistics.Win.UIElementDrawParams drawParams)
            {
                Infragistics.Documents.Excel.WorksheetImage shape = (Infragistics.Documents.Excel.WorksheetImage)this.Shape;
                if (shape != null && shape.Image != null)
                {
                    this.OnBeforeDrawShape(ref drawParams);

                    System.Drawing.Graphics graphics = drawParams.Graphics;
                    GraphicsState prevState = graphics.Save();

                    // The pivot is the shape center and is translated back afterwards, so the
                    // rectangle below is given directly in container coordinates.
                    graphics.TranslateTransform(this.CenterX, this.CenterY);
                    graphics.RotateTransform(this.Rotation);
                    graphics.ScaleTransform(this.FlipHorizontal ? -1 : 1, this.FlipVertical ? -1 : 1);
                    graphics.TranslateTransform(-this.CenterX, -this.CenterY);

                    // The unrotated shape rectangle centered on the stored center. For example,
                    // center (100,60) and size 80x40 give (60,40,80,40).
                    RectangleF rect = new RectangleF(this.CenterX - this.ShapeWidth / 2, this.CenterY - this.ShapeHeight / 2, this.ShapeWidth, this.ShapeHeight);

                    // The outline rectangle grows by BorderOverflow in total, half on each side.
                    // For example, an overflow of 4 moves each edge out by 2 px. The outline is
                    // drawn first, so the fill and image paint over its inner half.
                    System.Drawing.Pen outlinePen = this.GetOutlinePen();
                    if (outlinePen != null)
                    {
                        // Also take into account the width of the outline when drawing the rectangle.
                        graphics.DrawRectangle(outlinePen, rect.X - this.BorderOverflow / 2, rect.Y - this.BorderOverflow / 2, rect.Width + this.BorderOverflow, rect.Height + this.BorderOverflow);
                    }

                    System.Drawing.Brush brush = this.GetShapeBrush(rect);
                    if (brush != null)
                    {
                        // This rect is missing a small sliver on the left and top sides of the rect.
                        // Just calling FillRectangle using the rect will leave those sides out.
                        // The inflation will rectify it.
                        graphics.FillRectangle(brush, RectangleF.Inflate(rect, 0.5f, 0.5f));
                    }

                    // The image is stretched to the full shape rectangle regardless of its own
                    // aspect ratio.
                    graphics.DrawImage(shape.Image, rect);

                    graphics.Restore(prevState);
                }
            }
        }

        /// <summary>
        /// The single element the layer adds to its view. It hosts one child per visible shape and
        /// keeps them in step with the visual manager on each layout pass.
        /// </summary>
        internal class ShapeContainer : Infragistics.Win.UIElement
        {
            #region Member Variables

            /// <summary>
            /// The owning layer; its ViewModel is the pane that supplies shapes, zoom and the
            /// render cache.
            /// </summary>
            internal readonly SpreadsheetPaneShapeLayer Generator;
            private readonly PaneShapeVisualManager _elementManager;
            /// <summary>
            /// One helper is reused for every text rotation in a layout pass.
            /// </summary>
            private readonly RotationHelper _rotationHelper;

            #endregion //Member Variables

            #region Constructor

            internal ShapeContainer(SpreadsheetPaneShapeLayer generator, Infragistics.Win.UIElement parent)
                : base(parent)
            {
                this.Generator = generator;
                this._elementManager = new PaneShapeVisualManager(this);
                this._rotationHelper = new RotationHelper();
            }

            #endregion //Constructor

            #region Base Class Overrides

            #region DrawBackColor

            /// <summary>
            /// Left empty so the container itself stays transparent over the cells.
            /// </summary>
            protected override void DrawBackColor(ref Infragistics.Win.UIElementDrawParams drawParams)
            {
            }

            #endregion //DrawBackColor

            #region PositionChildElements

            /// <summary>
            /// Synchronizes the elements through the visual manager, then rebuilds the child list
            /// from VisibleShapes. Each child gets its rectangle, draw version, rotation, flips,
            /// center, size, overflow and zoom, and then Initialize is called. For text shapes it
            /// also computes the rotated text center and clip box.
            /// </summary>
            protected override void PositionChildElements()
            {
                SpreadsheetPane pane = this.Generator.ViewModel;

                if (pane != null)
                {
                    #pragma warning disable 168, 219

                    // Make sure the collection is created
                    var shapes = pane.ShapesInternal;
                    #pragma warning restore 168, 219
                }

                // Children are cleared before Verify, which may dispose removed elements through
                // RemoveVisual, and again after it, so the list below holds only the current
                // visible shapes.
                this.ChildElements.Clear();

                this._elementManager.Verify();
                this.ChildElements.Clear();

                double zoom = this.Generator.ViewModel.ColumnScrollRegion.ZoomLevel;
                Rectangle rect = this.Rect;

                for (int i = 0; i < this._elementManager.VisibleShapes.Count; i++)
                {
                    SpreadsheetShape ssShape = this._elementManager.VisibleShapes[i];
                    // The view is the element CreateVisual made for the shape; shapes with no
                    // element are skipped.
                    ShapeElementBase element = (ShapeElementBase)ssShape.View;
                    if (element != null)
                    {
                        Infragistics.Documents.Excel.WorksheetShape shape = ssShape.Shape;
                        // The outline overflow goes from twips to pixels and is then scaled by
                        // zoom. For example, 2 px at zoom 1.5 becomes 3.
                        double borderOverflow = SpreadsheetUtilities.GetShapeOutlineOverflowInTwips(shape);
                        borderOverflow = Workbook.ConvertTwipsToPixels(shape.Worksheet.Workbook, borderOverflow, true, true);
                        borderOverflow *= zoom;

                        // The shape's bounding rect is moved into container coordinates and grown
                        // by the truncated overflow, so 3.6 px grows each side by 3.
                        Rectangle elementRect = ssShape.BoundingRect.ToNative();
                        elementRect.Offset(rect.Location);
                        elementRect.Inflate((int)borderOverflow, (int)borderOverflow);

                        element.Rect = elementRect;
                        // DrawVersion is set before the size and zoom, so a new version drops the
                        // paths first. A size or zoom change afterwards drops them again before
                        // Initialize rebuilds them.
                        element.DrawVersion = ssShape.DrawVersion;

                        element.Rotation = (float)ssShape.TotalRotation;
                        element.FlipHorizontal = ssShape.FlipHorizontalResolved;
                        element.FlipVertical = ssShape.FlipVerticalResolved;
                        // The center comes from the unrotated Bounds, not the bounding rect. For
                        // example, bounds (10,20,100,40) in a container at (5,5) give the center
                        // (65,45).
                        element.CenterX = (float)(ssShape.Bounds.X + ssShape.Bounds.Width / 2 + rect.X);
                        element.CenterY = (float)(ssShape.Bounds.Y + ssShape.Bounds.Height / 2 + rect.Y);
                        element.ShapeWidth = (float)ssShape.Bounds.Width;
                        element.ShapeHeight = (float)ssShape.Bounds.Height;
                        element.BorderOverflow = (float)borderOverflow;
                        element.Zoom = (float)zoom;

                        this.ChildElements.Add(element);
                        // Runs after every geometry field is set, so ShapeElement builds its paths
                        // and text rect at the current size and flips.
                        element.Initialize();

                        ShapeElement shapeElement = element as ShapeElement;
                        if (shapeElement != null)
                        {
                            System.Drawing.Rectangle textRect = shapeElement.OriginalTextRect;
                            // An Empty text rect means no text area, so no text center or clip is
                            // computed.
                            if (!textRect.IsEmpty)
                            {
                                // The text center is the shape's unrotated top-left corner plus
                                // the center of the local text rect. For example, center (65,45)
                                // and size 100x40 give a top-left of (15,25), and text rect
                                // (10,5,80,30) then gives (65,45).
                                float textCenterX = shapeElement.CenterX - shapeElement.ShapeWidth / 2 + (textRect.X + textRect.Width / 2f);
                                float textCenterY = shapeElement.CenterY - shapeElement.ShapeHeight / 2 + (textRect.Y + textRect.Height / 2f);

                                double halfWidth = textRect.Width / 2.0;
                                double halfHeight = textRect.Height / 2.0;

                                // The helper starts from the unrotated text rectangle and rotates
                                // it about the shape center by the shape's rotation.
                                this._rotationHelper.Initialize(textCenterX - halfWidth, textCenterY - halfHeight, textCenterX + halfWidth, textCenterY + halfHeight, 0, false);
                                this._rotationHelper.Rotate(shapeElement.CenterX, shapeElement.CenterY, shapeElement.Rotation);

                                shapeElement.TextCenterX = (float)this._rotationHelper.CurrentRectCenterX;
                                shapeElement.TextCenterY = (float)this._rotationHelper.CurrentRectCenterY;

                                Infragistics.Portable.Rect boundingRect = this._rotationHelper.BoundingRect;
                                // X and Y are truncated and the right and bottom edges rounded up,
                                // so the clip covers every touched pixel. For example, X 10.7 and
                                // right 90.2 give X 10 and width 81.
                                double right = Math.Ceiling(boundingRect.Right);
                                double bottom = Math.Ceiling(boundingRect.Bottom);
                                shapeElement.RotatedTextRect = new Rectangle((int)boundingRect.X, (int)boundingRect.Y, (int)Math.Ceiling(right - (int)boundingRect.X), (int)Math.Ceiling(bottom - (int)boundingRect.Y));
                            }
                        }
                    }
                }

                // The base positioning runs after all children and their geometry are set.
                base.PositionChildElements();
            }

            #endregion //PositionChildElements

            #endregion //Base Class Overrides
        }

        /// <summary>
        /// Element for worksheet charts. The chart UI comes from the owner's chart adapter, is
        /// hosted in an off-screen ChartContainer and is painted into a bitmap that is drawn scaled
        /// into the shape rectangle. Until that container exists, a placeholder fill and icon are
        /// drawn. Creating the container is queued as an expensive operation from
        /// PositionChildElements.
        /// </summary>
        internal class ChartShapeElement : ShapeElementBase
        {
            #region ChartContainer Class

            /// <summary>
            /// WinForms control that hosts the adapter's chart control away from view. It hooks
            /// Layout and Invalidated on the whole chart control tree, so any change drops the
            /// cached bitmap and invalidates the owning element.
            /// </summary>
            private class ChartContainer : System.Windows.Forms.Control
            {
                #region Constructor

                internal ChartContainer(SpreadsheetChartElementInfo chartElementInfo, ChartShapeElement element)
                {
                    _element = element;
                    _chartElementInfo = chartElementInfo;

                    // The adapter's root element is used as a Control, docked to fill this
                    // container, so the container's size decides the chart's size.
                    _chartControl = chartElementInfo.RootContainerElement as Control;
                    _chartControl.Dock = DockStyle.Fill;

                    // Hooking runs before the control is added, so events raised while it joins
                    // this container are already observed.
                    HookControl(_chartControl);

                    this.Controls.Add(_chartControl);

                    // The control paints itself; OnPaint fills it with the chart's fill brush
                    // before the chart control paints over it.
                    this.SetStyle(
                        ControlStyles.AllPaintingInWmPaint |
                        ControlStyles.UserPaint, true);
                    this.SetStyle(ControlStyles.SupportsTransparentBackColor, false);

                    this.Region = new System.Drawing.Region();

                    // The control is placed far outside the parent's visible area; it is only used
                    // as a source for bitmaps.
                    this.Top = -10000;
                    this.Left = -10000;

                    // The control cannot be selected or reached with Tab, so keyboard focus never
                    // moves into the hidden chart.
                    this.SetStyle(ControlStyles.Selectable, false);
                    this.TabStop = false;
                }

                #endregion //Constructor

                #region Base Class Overrides

                #region Dispose

                /// <summary>
                /// The chart info is cleared first, so a second Dispose sends no notifications.
                /// BeforeElementRemovedFromUI runs before the child controls are disposed, and
                /// AfterElementRemovedFromUI runs after the cached bitmap is released.
                /// </summary>
                protected override void Dispose(bool disposing)
                {
                    var _chartElementInfoCopy = this._chartElementInfo;
                    this._chartElementInfo = null;
                    if (disposing && _chartElementInfoCopy != null)
                    {
                        _chartElementInfoCopy.BeforeElementRemovedFromUI();
                    }


                    base.Dispose(disposing);

                    if (disposing && this._chartImage != null)
                    {
                        this._chartImage.Dispose();
                        this._chartImage = null;
                    }
                    if (disposing && _chartElementInfoCopy != null)
                    {
                        _chartElementInfoCopy.AfterElementRemovedFromUI();
                    }
                }

                #endregion //Dispose

                #region OnPaint

                /// <summary>
                /// The whole client area is filled with the chart fill before the base paint runs.
                /// </summary>
                protected override void OnPaint(PaintEventArgs e)
                {
                    if (this._fillBrush != null)
                        e.Graphics.FillRectangle(this._fillBrush, new Rectangle(0, 0, this.Width, this.Height));

                    base.OnPaint(e);
                }

                #endregion //OnPaint

                #region OnPaintBackground

                /// <summary>
                /// Background painting is suppressed; OnPaint supplies the fill instead.
                /// </summary>
                protected override void OnPaintBackground(PaintEventArgs pevent)
                {
                }

                #endregion //OnPaintBackground

                #endregion //Base Class Overrides

                #region Methods

                #region DirtyImage

                /// <summary>
                /// Drops the cached bitmap reference when there is one and invalidates the owning
                /// element, unless this container is running its own layout or paint and has set
                /// _skipInvalidate. A null image stays null and triggers nothing.
                /// </summary>
                private void DirtyImage()
                {
                    if (this._chartImage != null)
                    {
                        this._chartImage = null;

                        if (!this._skipInvalidate)
                            _element.Invalidate();
                    }
                }

                #endregion //DirtyImage

                #region InitializeChartFillBrush

                /// <summary>
                /// Builds the brush from the chart's own fill, sized to the control. When there is
                /// no chart info or no fill, Brushes.Transparent is used, so _fillBrush is never
                /// null afterwards.
                /// </summary>
                private void InitializeChartFillBrush()
                {
                    System.Drawing.Brush fillBrush = null;
                    if (_chartElementInfo != null)
                    {
                        Infragistics.Documents.Excel.WorksheetChart chart = _chartElementInfo.ChartData;
                        RectangleF fillRect = new RectangleF(0, 0, this.Width, this.Height);

                        Infragistics.Documents.Excel.Charts.ChartFillBase fill = SpreadsheetUtilities.GetShapeFill(chart);
                        if (fill != null)
                            fillBrush = Infragistics.Win.UltraWinSpreadsheet.SpreadsheetUtilities.CreateChartFillBrush(chart.Sheet == null ? null : chart.Sheet.Workbook, fill, fillRect, null);
                    }

                    this._fillBrush = fillBrush ?? System.Drawing.Brushes.Transparent;
                }

                #endregion //InitializeChartFillBrush

                #region GetChartImage

                /// <summary>
                /// Works out the unzoomed pixel size from the zoomed rectangle, rounding halves
                /// away from zero; for example, 300x150 at zoom 1.5 gives 200x100. A new bitmap is
                /// painted only when none is cached or the chart control's size differs. Otherwise
                /// the cached bitmap is returned.
                /// </summary>
                internal System.Drawing.Image GetChartImage(RectangleF rect)
                {
                    int width = (int)Math.Round(rect.Width / _element.Zoom, MidpointRounding.AwayFromZero);
                    int height = (int)Math.Round(rect.Height / _element.Zoom, MidpointRounding.AwayFromZero);

                    Image result = _chartImage;

                    if (result == null || width != this._chartControl.Width || height != this._chartControl.Height)
                    {
                        this._chartControl.Dock = DockStyle.Fill;

                        this.Width = width;
                        this.Height = height;

                        this.InitializeChartFillBrush();

                        // The chart control takes a solid fill's color as its back color. A fully
                        // transparent color becomes Color.Transparent, and any other brush type
                        // gives transparent as well.
                        Color color = this._fillBrush is System.Drawing.SolidBrush
                            ? ((System.Drawing.SolidBrush)this._fillBrush).Color
                            : Color.Transparent;
                        this._chartControl.BackColor = color.A == 0 ? Color.Transparent : color;

                        // Layout run from here must not invalidate the element, since the element
                        // is usually the caller in the middle of drawing.
                        this._skipInvalidate = true;
                        PerformLayoutHelper(this);
                        this._skipInvalidate = false;

                        // The layout may need to be run more than once if the chart changes sizes.
                        const int wiggleRoom = 2;
                        // NullImage marks an attempt in progress. If painting raises Layout or
                        // Invalidated on the chart tree, DirtyImage replaces the marker with null
                        // and the loop tries again. Only the first attempt stays quiet. If both
                        // attempts are dirtied, the last bitmap is returned but not cached, so the
                        // next call paints again.
                        for (int i = 0; i < wiggleRoom; i++)
                        {
                            // The previous bitmap, including a cached one being replaced, is
                            // disposed before repainting; the shared marker is never disposed.
                            if (result != null && result != NullImage)
                                result.Dispose();
                            this._chartImage = NullImage;
                            this._skipInvalidate = i == 0;
                            result = this.PaintControl(this);
                            this._skipInvalidate = false;

                            if (this._chartImage == NullImage)
                            {
                                this._chartImage = result;
                                break;
                            }
                        }
                    }

                    return result;
                }

                #endregion //GetChartImage

                #region HookControl

                /// <summary>
                /// Subscribes to the control and, recursively, to all its current children.
                /// Children added or removed later are hooked or unhooked through the ControlAdded
                /// and ControlRemoved handlers.
                /// </summary>
                private void HookControl(Control control)
                {
                    control.Layout += OnControlLayout;
                    control.Invalidated += OnControlInvalidated;

                    control.ControlAdded += OnControlAdded;
                    control.ControlRemoved += OnControlRemoved;

                    foreach (Control child in control.Controls)
                    {
                        HookControl(child);
                    }
                }

                #endregion //HookControl

                #region OnControlRemoved

                private void OnControlRemoved(object sender, ControlEventArgs e)
                {
                    UnhookControl(e.Control);
                }

                #endregion //OnControlRemoved

                #region OnControlAdded

                private void OnControlAdded(object sender, ControlEventArgs e)
                {
                    HookControl(e.Control);
                }

                #endregion //OnControlAdded

                #region OnControlInvalidated

                private void OnControlInvalidated(object sender, InvalidateEventArgs e)
                {
                    this.DirtyImage();
                }

                #endregion //OnControlInvalidated

                #region OnControlLayout

                private void OnControlLayout(object sender, LayoutEventArgs e)
                {
                    this.DirtyImage();
                }

                #endregion //OnControlLayout

                #region PerformLayoutHelper

                /// <summary>
                /// Lays out the whole tree depth-first, each parent before its children, so a
                /// container's new size is applied before its children arrange.
                /// </summary>
                private static void PerformLayoutHelper(Control control)
                {
                    control.PerformLayout();

                    foreach (var child in control.Controls)
                    {
                        PerformLayoutHelper((Control)child);
                    }
                }

                #endregion //PerformLayoutHelper

                #region UnhookControl

                /// <summary>
                /// Mirrors HookControl, removing the same four handlers from the control and every
                /// descendant.
                /// </summary>
                private void UnhookControl(Control control)
                {
                    control.Layout -= OnControlLayout;
                    control.Invalidated -= OnControlInvalidated;

                    control.ControlAdded -= OnControlAdded;
                    control.ControlRemoved -= OnControlRemoved;

                    foreach (Control child in control.Controls)
                    {
                        UnhookControl(child);
                    }
                }

                #endregion //UnhookControl

                #region PaintControl

                /// <summary>
                /// Zero-size controls give no bitmap. A transparent or semi-transparent solid fill
                /// uses manual painting, which calls each control's paint handlers into a bitmap.
                /// If that raises SecurityException, it falls back to DrawToBitmap. Opaque or
                /// non-solid fills go straight to DrawToBitmap.
                /// </summary>
                private System.Drawing.Image PaintControl(Control control)
                {
                    int width = control.Width;
                    int height = control.Height;

                    if (width == 0 || height == 0)
                        return null;

                    if (this._fillBrush == null ||
                        this._fillBrush is System.Drawing.SolidBrush && ((System.Drawing.SolidBrush)this._fillBrush).Color.A != 255)
                    {
                        try
                        {
                            return this.PaintControlUnsafe(control);
                        }
                        catch (System.Security.SecurityException)
                        {
                            // Ignore. Fallback to DrawToBitmap.
                        }
                    }

                    Bitmap retVal = new System.Drawing.Bitmap(width, height);
                    control.DrawToBitmap(retVal, new Rectangle(0, 0, width, height));
                    return retVal;
                }

                #endregion //PaintControl

                #region PaintControlUnsafe

                /// <summary>
                /// Paints into a fresh bitmap of the control's size with high-quality pixel offset
                /// and grid-fitted anti-aliased text.
                /// </summary>
                private System.Drawing.Image PaintControlUnsafe(Control control)
                {
                    Bitmap result = new Bitmap(control.Width, control.Height);
                    using (Graphics g = Graphics.FromImage(result))
                    {
                        g.PixelOffsetMode = PixelOffsetMode.HighQuality;
                        g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAliasGridFit;
                        PaintControlUnsafeImpl(control, g, new Rectangle(0, 0, control.Width, control.Height));
                    }

                    return result;
                }

                /// <summary>
                /// Invokes the control's background and foreground painting, then paints each
                /// visible child that overlaps the area. Each child goes into its own bitmap and is
                /// drawn at the child's bounds. Children are walked from the last index to the
                /// first, so the top of the z-order, at index 0, is painted last.
                /// </summary>
                private void PaintControlUnsafeImpl(Control control, Graphics g, Rectangle rect)
                {
                    PaintEventArgs e = new PaintEventArgs(g, rect);

                    // The current clip is kept aside, narrowed to the area while painting, and put
                    // back at the end.
                    using (var region = g.Clip)
                    {
                        g.IntersectClip(rect);

                        this.InvokePaintBackground(control, e);
                        this.InvokePaint(control, e);

                        for (int i = control.Controls.Count - 1; i >= 0; i--)
                        {
                            Control child = control.Controls[i];
                            if (child.Visible && rect.IntersectsWith(child.Bounds))
                            {
                                using (var img = this.PaintControlUnsafe(child))
                                {
                                    g.DrawImage(img, new Rectangle(child.Left, child.Top, child.Width, child.Height));
                                }
                            }
                        }

                        g.Clip = region;
                    }
                }

                #endregion //PaintControlUnsafe

                #endregion //Methods

                #region Member Variables

                /// <summary>
                /// Shared 1x1 marker for a paint attempt in progress. It is compared by reference
                /// and is never disposed by GetChartImage.
                /// </summary>
                private static readonly Image NullImage = new Bitmap(1, 1);

                private readonly ChartShapeElement _element;
                private SpreadsheetChartElementInfo _chartElementInfo;

                private Control _chartControl;
                /// <summary>
                /// Null means the chart must be painted again; NullImage means a paint attempt is
                /// running.
                /// </summary>
                private System.Drawing.Image _chartImage;
                /// <summary>
                /// True while this container's own layout or paint runs, so DirtyImage does not
                /// invalidate the element.
                /// </summary>
                private bool _skipInvalidate;
                private System.Drawing.Brush _fillBrush;

                #endregion // Member Variables
            }

            #endregion //ChartContainer Class

            #region Member Variables
            /// <summary>
            /// Null until a queued InitializeChartContainer creates it, and null again after
            /// OnDispose.
            /// </summary>
            private ChartContainer _chartContainer;
            /// <summary>
            /// The last bitmap returned by the container; the container owns and disposes it.
            /// </summary>
            private Image _chartImage;
            #endregion Member Variables

            internal ChartShapeElement(Infragistics.Documents.Excel.WorksheetChart chart, SpreadsheetShape ssShape, ShapeContainer parent)
                : base(chart, ssShape, parent)
            {
            }

            #region Base Class Overrides
            
            #region OnDispose

            /// <summary>
            /// The field is cleared before disposing the container, so nothing reaches it while
            /// disposal runs. The image reference is only dropped, because the container disposes
            /// that bitmap itself.
            /// </summary>
            protected override void OnDispose()
            {
                if (_chartContainer != null)
                {
                    var _chartContainerCopy = this._chartContainer;
                    this._chartContainer = null;
                    _chartContainerCopy.Dispose();
                }
                if (_chartImage != null)
                {
                    this._chartImage = null;
                }
                base.OnDispose();
            }

            #endregion //OnDispose

            #region OnDrawVersionChanged

            /// <summary>
            /// Charts keep nothing tied to the draw version; changes are picked up through the
            /// chart-changed flags instead.
            /// </summary>
            protected override void OnDrawVersionChanged()
            {
            }

            #endregion //OnDrawVersionChanged

            #region DrawBackColor

            /// <summary>
            /// With a container, draws its bitmap into the shape rectangle, clipped to rounded
            /// corners when the chart area asks for them. Without a container, and with a non-empty
            /// rectangle, it fills the rectangle with the placeholder color and centers the
            /// placeholder icon.
            /// </summary>
            protected override void DrawBackColor(ref Infragistics.Win.UIElementDrawParams drawParams)
            {
                if (this.Shape != null)
                {
                    RectangleF rect = new RectangleF(this.CenterX - this.ShapeWidth / 2, this.CenterY - this.ShapeHeight / 2, this.ShapeWidth, this.ShapeHeight);

                    if (this._chartContainer != null)
                    {
                        this._chartImage = this._chartContainer.GetChartImage(rect);

                        if (this._chartImage != null)
                        {
                            Infragistics.Documents.Excel.WorksheetChart shape = (Infragistics.Documents.Excel.WorksheetChart)this.Shape;

                            // Rounded corners use a 12 px radius scaled by the column zoom, or
                            // zoom 1 when no pane is available; for example, zoom 1.5 gives 18 px.
                            bool hasRoundedCorners = shape.ChartArea != null && shape.ChartArea.RoundedCorners;

                            System.Drawing.Graphics graphics = drawParams.Graphics;

                            Region origClip = null;

                            if (hasRoundedCorners)
                            {
                                SpreadsheetPane sheetPane = this.Container.Generator.ViewModel;
                                float zoom = sheetPane != null ? (float)sheetPane.ColumnScrollRegion.ZoomLevel : 1f;

                                using (var path = Infragistics.Win.UltraWinSpreadsheet.SpreadsheetUtilities.CreateRoundedRect(rect, 12 * zoom, 12 * zoom))
                                {
                                    using (Region region = new Region(path))
                                    {
                                        // The previous clip is saved before narrowing it and is
                                        // put back and disposed after the image is drawn.
                                        origClip = graphics.Clip;
                                        graphics.IntersectClip(region);
                                    }
                                }
                            }

                            // Save the InterpolationMode and restore it later.
                            InterpolationMode interpolationModeOrig = graphics.InterpolationMode;
                            // The bitmap is painted at unzoomed size and stretched to the zoomed
                            // rectangle, so high-quality interpolation is used for the scaling.
                            graphics.InterpolationMode = InterpolationMode.High;
                            graphics.DrawImage(this._chartImage, rect);
                            graphics.InterpolationMode = interpolationModeOrig;

                            if (origClip != null)
                            {
                                graphics.Clip = origClip;
                                origClip.Dispose();
                            }
                        }
                    }
                    else if (rect.Width > 0 && rect.Height > 0)
                    {
                        // Placeholder path, used while the chart container is still being created
                        // or no adapter created one.
                        this.OnBeforeDrawShape(ref drawParams);

                        Infragistics.Win.UltraWinSpreadsheet.WfSpreadsheetRenderCache renderCache = (Infragistics.Win.UltraWinSpreadsheet.WfSpreadsheetRenderCache)this.Container.Generator.ViewModel.Owner.RenderCache;

                        System.Drawing.Graphics graphics = drawParams.Graphics;
                        graphics.FillRectangle(renderCache.GetBrush(SpreadsheetRenderCache.ChartPlaceholderFillColor), rect);

                        // The icon is a square as large as the shorter side and centered; for
                        // example, 120x80 at X 0 gives an 80x80 icon at X 20. Below 2 px no icon
                        // is drawn.
                        float size = Math.Min(rect.Width, rect.Height);
                        if (size >= 2)
                        {
                            // Cache the placeholder Bitmap since there can be a lot of charts and the images are the same.
                            Bitmap chartPlaceholder = renderCache.GetCachedResource<Bitmap>(false, "ChartPlaceholder");
                            if (chartPlaceholder == null)
                            {
                                // The icon bitmap is read once from the render cache's stream and
                                // cached under a fixed key, so all charts share it.
                                chartPlaceholder = (Bitmap)Image.FromStream(renderCache.GetChartPlaceholderStream());

                                renderCache.CacheResource<Bitmap>(false, chartPlaceholder, "ChartPlaceholder");
                            }

                            System.Drawing.Drawing2D.InterpolationMode origInterpolationMode = graphics.InterpolationMode;
                            // Nearest-neighbour scaling keeps the placeholder icon's edges hard,
                            // and the original mode is restored afterwards.
                            graphics.InterpolationMode = System.Drawing.Drawing2D.InterpolationMode.NearestNeighbor;
                            graphics.DrawImage(chartPlaceholder, rect.X + rect.Width / 2 - size / 2, rect.Y + rect.Height / 2 - size / 2, size, size);
                            graphics.InterpolationMode = origInterpolationMode;
                        }
                    }
                }
            }

            #endregion //DrawBackColor

            #region DrawBorders

            /// <summary>
            /// The border is drawn only once the chart container exists, so placeholders get none.
            /// Square charts get a plain rectangle, and rounded charts get an anti-aliased path
            /// with the same 12 px zoomed radius used for clipping.
            /// </summary>
            protected override void DrawBorders(ref Infragistics.Win.UIElementDrawParams drawParams)
            {
                if (this.Shape != null && this._chartContainer!=null)
                {
                    Infragistics.Documents.Excel.WorksheetChart shape = (Infragistics.Documents.Excel.WorksheetChart)this.Shape;
                    Infragistics.Documents.Excel.Charts.ChartBorder outline = SpreadsheetUtilities.GetShapeOutline(shape);

                    if (outline != null)
                    {
                        this.OnBeforeDrawShape(ref drawParams);
                        
                        RectangleF rect = new RectangleF(this.CenterX - this.ShapeWidth / 2, this.CenterY - this.ShapeHeight / 2, this.ShapeWidth, this.ShapeHeight);

                        System.Drawing.Pen outlinePen = this.GetOutlinePen(outline, rect);
                        if (outlinePen != null)
                        {
                            bool hasRoundedCorners = shape.ChartArea != null && shape.ChartArea.RoundedCorners;

                            System.Drawing.Graphics graphics = drawParams.Graphics;

                            if (!hasRoundedCorners)
                            {
                                graphics.DrawRectangle(outlinePen, rect.X, rect.Y, rect.Width, rect.Height);
                                return;
                            }

                            SpreadsheetPane sheetPane = this.Container.Generator.ViewModel;
                            float zoom = sheetPane != null ? (float)sheetPane.ColumnScrollRegion.ZoomLevel : 1f;

                            // Wrap the GraphicsPath in a using block to ensure it is only disposed once.
                            using (System.Drawing.Drawing2D.GraphicsPath path = Infragistics.Win.UltraWinSpreadsheet.SpreadsheetUtilities.CreateRoundedRect(rect, 12 * zoom, 12 * zoom))
                            {
                                GraphicsState origState = graphics.Save();
                                graphics.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.AntiAlias;
                                graphics.DrawPath(outlinePen, path);
                                graphics.Restore(origState);
                            }
                        }
                    }
                }
            }

            #endregion //DrawBorders

            /// <summary>
            /// Left empty; chart setup is deferred to PositionChildElements and the queued
            /// InitializeChartContainer.
            /// </summary>
            internal override void Initialize()
            {
            }


            #region PositionChildElements

            /// <summary>
            /// Queues InitializeChartContainer when the container is missing or the chart data or
            /// structure changed. This happens only while the element is live, parented by a
            /// ShapeContainer and has nothing already pending. PendingAction keeps repeated layout
            /// passes from queuing the same work twice.
            /// </summary>
            protected override void PositionChildElements()
            {
                if (this.SpreadsheetShape != null &&
                    !this.Disposed &&
                    base.Parent is ShapeContainer &&
                    this.SpreadsheetShape.PendingAction == null)
                {
                    bool chartIsUnInitialized = this._chartContainer == null;
                    bool chartNeedsRefreshRepositioning = this.SpreadsheetShape.HasChartDataChanged || this.SpreadsheetShape.HasChartStructureChanged;

                    if (chartIsUnInitialized || chartNeedsRefreshRepositioning)
                    {
                        ISpreadsheetPaneOwner spreadsheet = ((ShapeContainer)base.Parent).Generator.ViewModel.Owner;
                        this.SpreadsheetShape.PendingAction = spreadsheet.QueueExpensiveOperation(InitializeChartContainer);
                    }
                }
                base.PositionChildElements();
            }

            #endregion //PositionChildElements


            /// <summary>
            /// Clears the pending marker first, so later changes can queue again. It returns if the
            /// element was disposed meanwhile. On first use it has the adapter create the chart UI,
            /// clears the changed flags and adds a new ChartContainer to the hosting control. It
            /// then updates the chart and invalidates the element's area.
            /// </summary>
            private void InitializeChartContainer()
            {
                this.SpreadsheetShape.PendingAction = null;

                if (this.Disposed)
                    return;

                if (this._chartContainer == null)
                {
                    Infragistics.Documents.Excel.WorksheetChart chartData = (Infragistics.Documents.Excel.WorksheetChart)this.Shape;

                    var container = (ShapeContainer)this.Parent;
                    if (container != null)
                    {
                        SpreadsheetOwnerState spreadsheetOwnerState = container.Generator.ViewModel.Owner.SpreadsheetOwnerState;
                        SpreadsheetChartAdapterBase adapter = spreadsheetOwnerState.ChartAdapter;
                        if (adapter != null)
                        {

                            SpreadsheetChartElementInfo chartElement = adapter.CreateChartUI(chartData, spreadsheetOwnerState.Spreadsheet);
                            this.SpreadsheetShape.ChartInfo = chartElement;
                            this.SpreadsheetShape.HasChartDataChanged = false;
                            this.SpreadsheetShape.HasChartStructureChanged = false;
                            this._chartContainer = new ChartContainer(chartElement, this);
                            // The container is added to the control that hosts this element, so
                            // the chart control takes part in WinForms layout and painting.
                            this.Control.Controls.Add(_chartContainer);
                        }
                    }
                }

                if (this._chartContainer != null)
                {
                    // Call UpdateChart on the SpreadsheetShape instead of directly calling the adapter so the data and appearance can be checked for changes.
                    this.SpreadsheetShape.UpdateChart();
                }

                Control control = this.Control;
                if (control != null)
                {
                    // The invalidated area is one pixel larger on each side than the element's
                    // rectangle.
                    Rectangle invalidateRect = Rectangle.Inflate(this.Rect, 1, 1);
                    control.Invalidate(invalidateRect);
                }
                
            }

            /// <summary>
            /// Chart counterpart of GetOutlinePen for ChartBorder. It returns null without a border
            /// or pane, and otherwise builds the pen from the sheet, border, rectangle, row zoom
            /// and the render cache.
            /// </summary>
            protected System.Drawing.Pen GetOutlinePen(Infragistics.Documents.Excel.Charts.ChartBorder border, System.Drawing.RectangleF fillRect)
            {
                System.Drawing.Pen outlinePen = null;
                if (border != null)
                {
                    SpreadsheetPane pane = this.Container.Generator.ViewModel;
                    if (pane != null)
                    {
                        // Reuse the pens.
                        outlinePen = Infragistics.Win.UltraWinSpreadsheet.SpreadsheetUtilities.CreateChartOutlinePen(this.Shape.Sheet, border, fillRect, (float)pane.RowScrollRegion.ZoomLevel, pane.Owner.RenderCache);
                    }
                }

                return outlinePen;
            }
            #endregion //Base Class Overrides
        }

        #region PaneShapeVisualManager Class

        /// <summary>
        /// Visual manager for this pane's shapes. It decides which shapes can be shown, creates the
        /// matching element type for each one and tears elements down when their shapes leave.
        /// </summary>
        internal class PaneShapeVisualManager : ShapeVisualManager
        {
            #region Member Variables

            private readonly ShapeContainer _container;

            #endregion //Member Variables

            #region Constructor

            internal PaneShapeVisualManager(ShapeContainer container)
                : base(container.Generator.ViewModel, true)
            {
                this._container = container;
            }

            #endregion //Constructor

            #region Base Class Overrides

            #region CanRender

            /// <summary>
            /// Charts need an adapter that supports the specific chart. Shape groups are never
            /// rendered as elements here, and all other shapes defer to CanRenderShape.
            /// </summary>
            protected override bool CanRender(SpreadsheetShape shape)
            {
                if (shape.IsChart)
                    return this.Pane.Owner.SpreadsheetOwnerState.ChartAdapter != null && this.Pane.Owner.SpreadsheetOwnerState.ChartAdapter.IsSupported((Infragistics.Documents.Excel.WorksheetChart)shape.Shape);

                if (shape.Shape is Infragistics.Documents.Excel.WorksheetShapeGroup)
                    return false;

                return SpreadsheetUtilities.CanRenderShape(shape.Shape, false);
            }

            #endregion //CanRender

            #region CreateVisual

            /// <summary>
            /// Pictures get ImageShapeElement, charts get ChartShapeElement, and every other shape
            /// gets the geometry-based ShapeElement, all parented by the container.
            /// </summary>
            protected override object CreateVisual(SpreadsheetShape shape, HashSet<SpreadsheetShape> availableShapes)
            {
                Infragistics.Documents.Excel.WorksheetShape excelShape = shape.Shape;

                ShapeElementBase element;
                if (excelShape is Infragistics.Documents.Excel.WorksheetImage)
                    element = new ImageShapeElement((Infragistics.Documents.Excel.WorksheetImage)excelShape, shape, this._container);
                else if (excelShape is Infragistics.Documents.Excel.WorksheetChart)
                    element = new ChartShapeElement((Infragistics.Documents.Excel.WorksheetChart)excelShape, shape, this._container);
                else
                    element = new ShapeElement(excelShape, shape, this._container);

                return element;
            }

            #endregion //CreateVisual

            #region RemoveVisual

            /// <summary>
            /// Dirties the container so its children are rebuilt. If the shape has an element,
            /// chart info is notified before and after the element is disposed. Both the chart info
            /// and the view are then cleared, so the shape keeps no link to the removed element.
            /// </summary>
            protected override void RemoveVisual(SpreadsheetShape shape)
            {
                this._container.DirtyChildElements();

                ShapeElementBase element = (ShapeElementBase)shape.View;
                if (element != null)
                {
                    SpreadsheetChartElementInfo chartInfo = shape.ChartInfo;
                    if (chartInfo != null)
                    {
                        chartInfo.BeforeElementRemovedFromUI();
                    }
                    element.Dispose();
                    if (chartInfo != null)
                    {
                        chartInfo.AfterElementRemovedFromUI();
                    }

                    shape.ChartInfo = null;
                    shape.View = null;
                }
            }

            #endregion //RemoveVisual

            #endregion //Base Class Overrides
        }

        #endregion //PaneShapeVisualManager Class
    }

}
