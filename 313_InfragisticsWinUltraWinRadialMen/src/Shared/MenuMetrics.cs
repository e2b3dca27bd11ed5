/*
 * Computes and caches the geometry of a circular menu: the outer ring, inner area, center button,
 * the wedges laid around it, and the angle and value mapping for numeric gauge tick marks.
 * MenuMetrics reads sizes, rotation, wedge count and spacing from an IMenuSettings, turns them
 * into rectangles, angles and paths on first use, and keeps them until the settings' Version
 * changes. Each cached getter calls Verify first, which throws away every cached value and
 * disposes cached paths and WedgeMetrics when the version has moved. WedgeMetrics is created and
 * cached per WedgeSpanInfo through GetWedgeMetrics and builds its own per-part paths and center
 * points from the parent's rectangles. NumericGaugeMetricsInfo and TickmarkMetrics hang off a
 * WedgeMetrics and convert between tick values and angles.
 */
#region Using directives

using System;
using System.Collections.Generic;
using System.Drawing;

#endregion
namespace Infragistics.Win.UltraWinRadialMenu.Shared
{
    /// <summary>
    /// Holds one menu's geometry and owns every path it hands out, since cached paths are disposed
    /// by Verify and Dispose. T is the path type, produced only through PathBuilderFactory, so this
    /// class never constructs paths itself.
    /// </summary>
    internal class MenuMetrics<T> : IDisposable where T : PathBuilder
    {
        #region Private Variables
        /// <summary>
        /// Square root of two, used to grow the center button so a circle can enclose a square
        /// image of the given width.
        /// </summary>
        private static readonly float squareRootofTwo = (float)System.Math.Sqrt(2);
        /// <summary>
        /// Settings version that the cached values were computed for; Verify compares it to
        /// menuSettings.Version on each cached read.
        /// </summary>
        private int lastVerifiedVersion;
        /// <summary>
        /// Source of every size and angle input. Values read through it directly, such as MenuRect
        /// or WedgeCount, are always current, while derived values are only as fresh as the last
        /// Verify.
        /// </summary>
        private IMenuSettings menuSettings;
        #endregion // Private Variables

        #region Constructor
        /// <summary>
        /// The factory is stored before Verify runs so that any path built later uses it. The
        /// constructor's Verify call brings lastVerifiedVersion in line with the settings' current
        /// Version.
        /// </summary>
        public MenuMetrics(IMenuSettings menuSettings, Func<T> pathBuilderFactory)
        {
            this.menuSettings = menuSettings;
            this.PathBuilderFactory = pathBuilderFactory;

            // When the settings' Version already equals the field's default, nothing changes here,
            // because there is no cache yet to clear.
            this.Verify();
        }
        #endregion // Constructor

        #region Properties

        /// <summary>
        /// Fixed starting direction of the menu before rotation is applied, taken from
        /// baseAngleInDegrees (-90).
        /// </summary>
        public static float BaseAngleInDegrees
        {
            get { return MenuMetrics<T>.baseAngleInDegrees; }
        }

        /// <summary>
        /// Same base angle in radians, cast to float, so -90 degrees gives about -1.5708.
        /// </summary>
        public static float BaseAngleInRadians
        {
            get { return (float)WedgeMetricsUtilities.RadiansFromDegrees(MenuMetrics<T>.BaseAngleInDegrees); }
        }

        /// <summary>
        /// Lazily computed and cached rectangle of the center button; the nullable field is cleared
        /// by Verify when the settings version changes.
        /// </summary>
        public RectangleF CenterButtonRect
        {
            get
            {
                this.Verify();

                // A null field means not yet computed since the last reset, so the calculation
                // runs at most once per settings version.
                if (this.centerButtonRect == null)
                    this.centerButtonRect = this.CalculateCenterButtonRect();

                return this.centerButtonRect.Value;
            }
        }

        public SizeF CenterButtonImageSize
        {
            get { return this.menuSettings.CenterButtonImageSize; }
        }

        /// <summary>
        /// Size of the center button derived from the image size; cached the same way as the
        /// rectangles and reset by Verify.
        /// </summary>
        public SizeF CenterButtonSize
        {
            get
            {
                this.Verify();

                if (this.centerButtonSize == null)
                    this.centerButtonSize = this.CalculateCenterButtonSize();

                return this.centerButtonSize.Value;
            }
        }

        /// <summary>
        /// Center of OuterRect, cached. With a 200 by 200 menu, OuterRect is 199 by 199 at the
        /// origin, so the center is (99.5, 99.5).
        /// </summary>
        public PointF CenterPoint
        {
            get
            {
                this.Verify();

                if (this.centerPoint == null)
                    this.centerPoint = this.CalculateCenterPoint();

                return this.centerPoint.Value;
            }
        }

        /// <summary>
        /// Area inside the outer ring, cached; later inner shapes, gauge rectangles and color-well
        /// rings are all insets from it.
        /// </summary>
        public RectangleF InnerRect
        {
            get
            {
                this.Verify();

                if (this.innerRect == null)
                    this.innerRect = this.CalculateInnerRect();

                return this.innerRect.Value;
            }
        }

        /// <summary>
        /// Full menu bounds at the origin with the configured size; not cached, so it always
        /// reflects the current settings.
        /// </summary>
        public RectangleF MenuRect
        {
            get { return new RectangleF(new Point(0, 0), this.menuSettings.Size); }
        }

        /// <summary>
        /// Base angle plus the configured rotation, read straight from settings without Verify.
        /// With no rotation the origin is -90 degrees; a rotation of 30 gives -60.
        /// </summary>
        public float MenuOriginAngleInDegrees
        {
            get
            {
                float b = MenuMetrics<T>.BaseAngleInDegrees;
                float a = this.menuSettings.RotationInDegrees;
                return b + a;
            }
        }

        public double MenuOriginAngleInRadians
        {
            get { return WedgeMetricsUtilities.RadiansFromDegrees(this.MenuOriginAngleInDegrees); }
        }

        /// <summary>
        /// Ellipse bounds along which tick labels are placed, cached until the settings version
        /// changes.
        /// </summary>
        public RectangleF NumericGaugeToolTextRect
        {
            get
            {
                this.Verify();

                if (this.numericGaugeToolTextRect == null)
                    this.numericGaugeToolTextRect =
                        this.CalculateNumericGaugeToolTextRect();

                return this.numericGaugeToolTextRect.Value;
            }
        }

        /// <summary>
        /// Outer bounds of the tick marks, cached; NumericGaugeToolTrackRect is derived from it, so
        /// it must be computed first, which its getter does on demand.
        /// </summary>
        public RectangleF NumericGaugeToolTickmarkRect
        {
            get
            {
                this.Verify();

                if (this.numericGaugeToolTickMarkRect == null)
                    this.numericGaugeToolTickMarkRect =
                        this.CalculateNumericGaugeToolTickMarkRect();

                return this.numericGaugeToolTickMarkRect.Value;
            }
        }

        /// <summary>
        /// Track bounds, one tick-mark length inside the tick-mark rectangle; tick lines run
        /// between this ellipse and the tick-mark ellipse.
        /// </summary>
        public RectangleF NumericGaugeToolTrackRect
        {
            get
            {
                this.Verify();

                if (this.numericGaugeToolTrackRect == null)
                    this.numericGaugeToolTrackRect = this.CalculateNumericGaugeToolTrackRect();

                return this.numericGaugeToolTrackRect.Value;
            }
        }

        /// <summary>
        /// Innermost gauge rectangle, one track thickness inside the track rectangle.
        /// </summary>
        public RectangleF NumericGaugeToolSpokeRect
        {
            get
            {
                this.Verify();

                if (this.numericGaugeToolSpokeRect == null)
                    this.numericGaugeToolSpokeRect = this.CalculateNumericGaugeToolSpokeRect();

                return this.numericGaugeToolSpokeRect.Value;
            }
        }

        /// <summary>
        /// Menu bounds shrunk by one pixel in each dimension, cached; most other geometry is
        /// measured from it.
        /// </summary>
        public RectangleF OuterRect
        {
            get
            {
                this.Verify();

                if (this.outerRect == null)
                    this.outerRect = this.CalculateOuterRect();

                return this.outerRect.Value;
            }
        }

        public int OuterRingThickness
        {
            get { return this.menuSettings.OuterRingThickness; }
        }

        /// <summary>
        /// Angle covered by one wedge, 360 divided by WedgeCount, so 8 wedges give 45 degrees. With
        /// a WedgeCount of zero the float division yields infinity rather than throwing.
        /// </summary>
        internal float SweepofSingleWedgeInDegrees
        {
            get
            {
                this.Verify();

                if (this.sweepofSingleWedgeInDegrees == null)
                    this.sweepofSingleWedgeInDegrees = 360f / this.WedgeCount;

                return this.sweepofSingleWedgeInDegrees.Value;
            }
        }

        /// <summary>
        /// Radians form of the single-wedge sweep, cached separately; 45 degrees gives about
        /// 0.7854.
        /// </summary>
        internal float SweepofSingleWedgeInRadians
        {
            get
            {
                this.Verify();

                if (this.sweepofSingleWedgeInRadians == null)
                    this.sweepofSingleWedgeInRadians =
                        (float)WedgeMetricsUtilities.RadiansFromDegrees(this.SweepofSingleWedgeInDegrees);

                return this.sweepofSingleWedgeInRadians.Value;
            }
        }

        public int WedgeCount
        {
            get { return this.menuSettings.WedgeCount; }
        }

        /// <summary>
        /// Angle where wedge 0 begins: the menu origin shifted by a fraction of one wedge. With
        /// origin -90, sweep 45 and a rotation percentage of 0.5, wedge 0 starts at -67.5 degrees.
        /// </summary>
        public float WedgeOriginAngleInDegrees
        {
            get
            {
                float a = this.MenuOriginAngleInDegrees;
                float b = this.menuSettings.RotationAsPercentageOfWedge;
                float c = this.SweepofSingleWedgeInDegrees * b;
                return a + c;
            }
        }

        public double WedgeOriginAngleInRadians
        {
            get { return WedgeMetricsUtilities.RadiansFromDegrees(this.WedgeOriginAngleInDegrees); }
        }

        public int WedgeSpacingInDegrees
        {
            get { return this.menuSettings.WedgeSpacingInDegrees; }
        }
        #endregion Properties

        #region Methods

        #region Private Methods

        /// <summary>
        /// Places a rectangle of CenterButtonSize at OuterRect's location, then uses DrawUtility to
        /// align it horizontally to the center and vertically to the middle of OuterRect.
        /// </summary>
        private RectangleF CalculateCenterButtonRect()
        {
            SizeF sz = this.CenterButtonSize;
            RectangleF clientRect = this.OuterRect;
            RectangleF rect = new RectangleF(clientRect.Location, sz);

            DrawUtility.AdjustHAlign(HAlign.Center, ref rect, clientRect);
            DrawUtility.AdjustVAlign(VAlign.Middle, ref rect, clientRect);
            return rect;

        }

        /// <summary>
        /// Scales the image size by the square root of two, then adds 10 for padding and 2 for the
        /// border. A 16 by 16 image gives about 22.63, then 32.63, then 34.63 per side.
        /// </summary>
        private SizeF? CalculateCenterButtonSize()
        {
            SizeF imageSz = this.menuSettings.CenterButtonImageSize;

            float width = imageSz.Width;
            float height = imageSz.Height;

            // Width times the square root of two is the diameter of the circle through the corners
            // of a square that wide, so the round button can enclose a square image.
            float rotatedWidth = width * MenuMetrics<T>.squareRootofTwo;
            height *= MenuMetrics<T>.squareRootofTwo;

            // Width and height take the same two additions, so a square image still yields a
            // square button.
            float widthWithPadding = rotatedWidth + 10;
            height += 10;

            float widthWithBorder = widthWithPadding + 2;
            height += 2;

            return new SizeF(widthWithBorder, height);
        }

        /// <summary>
        /// Midpoint of OuterRect computed from its left, top, width and height.
        /// </summary>
        private PointF? CalculateCenterPoint()
        {
            RectangleF rect = this.OuterRect;
            return new PointF(rect.Left + rect.Width / 2, rect.Top + rect.Height / 2);
        }

        /// <summary>
        /// Shrinks OuterRect by the ring thickness on every side. A 199-wide OuterRect with a
        /// 20-pixel ring gives a rectangle at (20, 20) that is 159 wide.
        /// </summary>
        private RectangleF CalculateInnerRect()
        {
            RectangleF rect = this.OuterRect;

            int ringThickness = this.OuterRingThickness;

            // InflateSafe leaves an already empty OuterRect untouched, but a non-empty one can
            // still come out with zero or negative size when the ring is thick.
            MenuMetrics<T>.InflateSafe(ref rect, -ringThickness, -ringThickness);

            // RectangleF.IsEmpty is true when width or height is zero or less. A 100-pixel ring on
            // a 199-wide rect gives width -1, so the result collapses to a zero-size rect at the
            // center, (99.5, 99.5).
            if (rect.IsEmpty)
            {
                RectangleF outerRect = this.OuterRect;
                rect = new RectangleF(
                    outerRect.Left + outerRect.Width / 2,
                    outerRect.Top + outerRect.Height / 2,
                    0, 0);
            }

            return rect;
        }

        /// <summary>
        /// Subtracts one from width and height only when they are at least 1, so a 200-wide menu
        /// gives 199 while a 0.5-wide one stays 0.5 and never goes negative.
        /// </summary>
        private RectangleF CalculateOuterRect()
        {
            RectangleF rect = this.MenuRect;

            if (rect.Width >= 1)
                rect.Width -= 1;

            if (rect.Height >= 1)
                rect.Height -= 1;

            return rect;
        }

        /// <summary>
        /// Builds a new path for one menu part from the current rectangles; GetMenuPath caches the
        /// result. A MenuParts value not in the switch returns the factory's path with nothing
        /// added.
        /// </summary>
        private T CalculateMenuPath(MenuParts menuPart)
        {
            T path = this.PathBuilderFactory();

            RectangleF overallRect = this.OuterRect;

            switch (menuPart)
            {
                case MenuParts.Menu:
                    path.AddEllipse(overallRect);
                    break;

                // The outer and inner ellipses are added to the same path, so the path's outline
                // contains both circles of the ring.
                case MenuParts.OuterRing:
                    {
                        path.AddEllipse(overallRect);
                        path.AddEllipse(this.InnerRect);
                        break;
                    }

                case MenuParts.InnerRing:
                    {
                        RectangleF rect = this.InnerRect;
                        path.AddEllipse(rect);
                        break;
                    }

                case MenuParts.CenterButton:
                    {
                        RectangleF rect = this.CenterButtonRect;
                        path.AddEllipse(rect);
                        break;
                    }

                // Inner border ellipse, the center button rect shrunk by
                // centerButtonDoubleBorderPadding (5) per side; a 34.63 button gives 24.63.
                case MenuParts.CenterButtonInnerBorder:
                    {
                        RectangleF rect = this.CenterButtonRect;
                        MenuMetrics<T>.InflateSafe(ref rect, -MenuMetrics<T>.centerButtonDoubleBorderPadding, -MenuMetrics<T>.centerButtonDoubleBorderPadding);
                        path.AddEllipse(rect);
                        break;
                    }
            }

            return path;
        }

        /// <summary>
        /// Inner area shrunk by 15 per side; with a 159-wide InnerRect the label ellipse is 129
        /// wide.
        /// </summary>
        private RectangleF CalculateNumericGaugeToolTextRect()
        {
            RectangleF rect = this.InnerRect;

            float textPadding = 15;
            MenuMetrics<T>.InflateSafe(ref rect, -textPadding, -textPadding);

            return rect;
        }

        /// <summary>
        /// Inner area shrunk by NumericGaugeToolOuterPadding (30) per side, so a 159-wide InnerRect
        /// yields 99.
        /// </summary>
        private RectangleF CalculateNumericGaugeToolTickMarkRect()
        {
            RectangleF rect = this.InnerRect;

            float rectPadding = MenuMetrics<T>.NumericGaugeToolOuterPadding;
            MenuMetrics<T>.InflateSafe(ref rect, -rectPadding, -rectPadding);

            return rect;
        }

        /// <summary>
        /// Tick-mark rectangle shrunk by the tick length (4) per side, so 99 becomes 91.
        /// </summary>
        private RectangleF CalculateNumericGaugeToolTrackRect()
        {
            RectangleF rect = this.NumericGaugeToolTickmarkRect;

            float rectPadding = MenuMetrics<T>.NumericGaugeToolTickMarkLength;
            MenuMetrics<T>.InflateSafe(ref rect, -rectPadding, -rectPadding);

            return rect;
        }

        /// <summary>
        /// Track rectangle shrunk by the track thickness (2) per side, so 91 becomes 87.
        /// </summary>
        private RectangleF CalculateNumericGaugeToolSpokeRect()
        {
            RectangleF rect = this.NumericGaugeToolTrackRect;

            float rectPadding = MenuMetrics<T>.NumericGaugeToolTrackThickness;
            MenuMetrics<T>.InflateSafe(ref rect, -rectPadding, -rectPadding);
            return rect;
        }

        /// <summary>
        /// Disposes every cached menu path and every cached WedgeMetrics, which in turn disposes
        /// its own paths, then drops both dictionaries so the next request rebuilds them.
        /// </summary>
        private void DisposeCachedMetrics()
        {
            if (this.menuGraphicsPaths != null)
            {
                foreach (T path in this.menuGraphicsPaths.Values)
                    path.Dispose();
            }

            if (this.wedgeMetrics != null)
            {
                foreach (WedgeMetrics metrics in this.wedgeMetrics.Values)
                    metrics.Dispose();
            }

            // Setting the dictionaries to null is what makes GetMenuPath and GetWedgeMetrics
            // create fresh ones instead of returning disposed objects.
            this.menuGraphicsPaths = null;
            this.wedgeMetrics = null;
        }

        #endregion Private Methods

        #region Public Methods

        /// <summary>
        /// Angle from the center of rect to a point, in radians from Atan2, within -pi to pi. With
        /// Y growing downward, a point straight above the center yields -pi/2, the same direction
        /// as baseAngleInDegrees.
        /// </summary>
        public static double GetAngleInRadiansFromPoint(RectangleF rect, PointF pointInClientCoords)
        {
            float width = rect.Width / 2;
            float height = rect.Height / 2;

            PointF rectCenter = new PointF(rect.Left + width, rect.Y + height);

            // Atan2 takes the Y offset first; a point to the right of center gives 0 and a point
            // below gives pi/2.
            double a = System.Math.Atan2(pointInClientCoords.Y - rectCenter.Y, pointInClientCoords.X - rectCenter.X);
            return a;
        }
        #endregion Public Methods

        #endregion Methods

        #region Constants

        /// <summary>
        /// Inset of the center button's inner border ellipse from the button's own ellipse.
        /// </summary>
        private const float centerButtonDoubleBorderPadding = 5;

        /// <summary>
        /// These three constants chain the gauge rectangles: InnerRect inset by the outer padding
        /// gives the tick-mark rect, which is inset by the tick length for the track rect, which is
        /// inset by the track thickness for the spoke rect.
        /// </summary>
        internal const float NumericGaugeToolTickMarkLength = 4;
        internal const float NumericGaugeToolTrackThickness = 2;
        internal const float NumericGaugeToolOuterPadding = 30;

        #endregion // Constants

        #region WedgeMetrics

        /// <summary>
        /// Geometry for one span of wedges: start, end and sweep angles with and without spacing
        /// margins, cached paths per part and center points per part. Its values never re-check the
        /// settings version; the parent disposes and discards it when the version changes, so a
        /// WedgeMetrics must be fetched again from GetWedgeMetrics after settings change.
        /// </summary>
        internal class WedgeMetrics : IDisposable
        {
            #region Private Variables

            private WedgeSpanInfo wedgeSpanInfo;
            private MenuMetrics<T> menuMetrics;
            private float? halfWedgeSpacingInDegrees;
            private float? startingAngleInDegrees;
            private float? startingAngleInRadians;
            private float? startingAngleInsideMarginsInDegrees;
            private float? sweepInsideMarginsInDegrees;
            private float? sweepInDegrees;
            private float? endingAngleInDegrees;
            private float? endingAngleInsideMarginsInDegrees;
            private double? startingAngleInsideMarginsInRadians;
            private double? endingAngleInsideMarginsInRadians;
            private float? centerAngleInDegrees;
            private double? centerAngleInRadians;

            /// <summary>
            /// Cached per-part paths, created on the first GetWedgePath call and disposed with this
            /// object.
            /// </summary>
            private Dictionary<WedgeParts, T> wedgePaths;
            /// <summary>
            /// Cached per-part center points, filled on demand by GetCenterPoint.
            /// </summary>
            private Dictionary<WedgeParts, PointF> centerPoints;

            /// <summary>
            /// Built once from tickmarkValues; stays null when no tick values were supplied.
            /// </summary>
            private NumericGaugeMetricsInfo numericGaugeMetrics;

            /// <summary>
            /// Tick values supplied by GetWedgeMetrics, or null for wedges that are not gauges.
            /// </summary>
            private int[] tickmarkValues;

            #endregion // Private Variables

            #region Constructor

            /// <summary>
            /// Forwards with no tick values, so NumericGaugeMetrics for such a wedge is null.
            /// </summary>
            internal WedgeMetrics(WedgeSpanInfo wedgeSpanInfo, MenuMetrics<T> menuMetrics)
                : this(wedgeSpanInfo, menuMetrics, null) { }

            internal WedgeMetrics(WedgeSpanInfo wedgeSpanInfo, MenuMetrics<T> menuMetrics, int[] tickmarkValues)
            {
                this.wedgeSpanInfo = wedgeSpanInfo;
                this.menuMetrics = menuMetrics;
                this.tickmarkValues = tickmarkValues;
            }
            #endregion // Constructor

            #region Properties

            /// <summary>
            /// Half of the configured spacing, added to the start angle so the gap is split between
            /// both edges of the span; spacing 4 gives 2.
            /// </summary>
            private float HalfWedgeSpacingInDegrees
            {
                get
                {
                    if (this.halfWedgeSpacingInDegrees == null)
                        this.halfWedgeSpacingInDegrees = this.menuMetrics.WedgeSpacingInDegrees / 2f;

                    return this.halfWedgeSpacingInDegrees.Value;
                }
            }

            #endregion // Properties

            #region Public Properties

            public MenuMetrics<T> MenuMetrics
            {
                get
                {
                    return this.menuMetrics;
                }
            }

            /// <summary>
            /// Wedge origin plus the single-wedge sweep times the starting index. With origin -90,
            /// sweep 45 and index 2, the span starts at 0 degrees.
            /// </summary>
            public float StartingAngleInDegrees
            {
                get
                {
                    if (this.startingAngleInDegrees == null)
                        this.startingAngleInDegrees =
                            this.menuMetrics.WedgeOriginAngleInDegrees +
                            this.menuMetrics.SweepofSingleWedgeInDegrees *
                            this.wedgeSpanInfo.StartingWedgeIndex;

                    return this.startingAngleInDegrees.Value;
                }
            }

            public float StartingAngleInRadians
            {
                get
                {
                    if (this.startingAngleInRadians == null)
                        this.startingAngleInRadians =
                            (float)WedgeMetricsUtilities.RadiansFromDegrees(this.StartingAngleInDegrees);

                    return this.startingAngleInRadians.Value;
                }
            }

            /// <summary>
            /// Start angle moved in by half the spacing; a start of 0 with spacing 4 gives 2
            /// degrees.
            /// </summary>
            public float StartingAngleInsideMarginsInDegrees
            {
                get
                {
                    if (this.startingAngleInsideMarginsInDegrees == null)
                        this.startingAngleInsideMarginsInDegrees =
                            this.StartingAngleInDegrees +
                            this.HalfWedgeSpacingInDegrees;

                    return this.startingAngleInsideMarginsInDegrees.Value;
                }
            }

            /// <summary>
            /// Single-wedge sweep times the number of wedges spanned; a span of 2 at 45 degrees
            /// gives 90.
            /// </summary>
            public float SweepInDegrees
            {
                get
                {
                    if (this.sweepInDegrees == null)
                        this.sweepInDegrees =
                            this.menuMetrics.SweepofSingleWedgeInDegrees * this.wedgeSpanInfo.Span;

                    return this.sweepInDegrees.Value;
                }
            }

            public float SweepInsideMarginsInDegrees
            {
                get
                {
                    // This uses the sweep of the whole span, less the spacing between wedges.
                    if (this.sweepInsideMarginsInDegrees == null)
                        this.sweepInsideMarginsInDegrees =
                            this.SweepInDegrees - this.menuMetrics.WedgeSpacingInDegrees;

                    return this.sweepInsideMarginsInDegrees.Value;
                }
            }
            /// <summary>
            /// Start plus full sweep, ignoring spacing; start 0 with sweep 45 ends at 45.
            /// </summary>
            public float EndingAngleInDegrees
            {
                get
                {
                    if (this.endingAngleInDegrees == null)
                        this.endingAngleInDegrees = this.StartingAngleInDegrees + this.SweepInDegrees;

                    return this.endingAngleInDegrees.Value;
                }
            }

            /// <summary>
            /// Inside start plus inside sweep. With start 0, sweep 45 and spacing 4: 2 plus 41
            /// gives 43, so the inside range sits 2 degrees in from each edge.
            /// </summary>
            public float EndingAngleInsideMarginsInDegrees
            {
                get
                {
                    if (this.endingAngleInsideMarginsInDegrees == null)
                        this.endingAngleInsideMarginsInDegrees = this.StartingAngleInsideMarginsInDegrees + this.SweepInsideMarginsInDegrees;

                    return this.endingAngleInsideMarginsInDegrees.Value;
                }
            }

            public double StartingAngleInsideMarginsInRadians
            {
                get
                {
                    if (this.startingAngleInsideMarginsInRadians == null)
                        this.startingAngleInsideMarginsInRadians =
                            WedgeMetricsUtilities.RadiansFromDegrees(this.StartingAngleInsideMarginsInDegrees);

                    return this.startingAngleInsideMarginsInRadians.Value;
                }
            }

            public double EndingAngleInsideMarginsInRadians
            {
                get
                {
                    if (this.endingAngleInsideMarginsInRadians == null)
                        this.endingAngleInsideMarginsInRadians =
                            WedgeMetricsUtilities.RadiansFromDegrees(this.EndingAngleInsideMarginsInDegrees);

                    return this.endingAngleInsideMarginsInRadians.Value;
                }
            }

            /// <summary>
            /// Built lazily on first read; returns null each time for a wedge without tick values,
            /// because the null result is what the field already holds.
            /// </summary>
            public NumericGaugeMetricsInfo NumericGaugeMetrics
            {
                get
                {
                    if (this.numericGaugeMetrics == null)
                        this.numericGaugeMetrics = this.GetNumericGaugeMetrics();

                    return this.numericGaugeMetrics;
                }
            }

            #endregion Public Properties

            #region Methods

            #region Private Methods

            /// <summary>
            /// Finds the direction that points at the middle of the span, measured on MenuRect. For
            /// spans under 180 degrees it takes the midpoint of the chord between the two edge
            /// points on the ellipse and measures its angle from the center, which on a stretched
            /// ellipse differs from simply averaging the angles.
            /// </summary>
            private double CalculateCenterAngleInRadians()
            {
                RectangleF outerRect = this.menuMetrics.MenuRect;

                // At 180 degrees or more the chord midpoint lies at or beyond the center, opposite
                // the span, so the plain average of start and end angles is used instead.
                if (this.SweepInDegrees >= 180)
                {
                    return WedgeMetricsUtilities.RadiansFromDegrees(
                        this.StartingAngleInDegrees + SweepInDegrees / 2);
                }
                else
                {
                    // Worked case on a 200-wide circle centered at (100, 100): a span from 0 to 90
                    // degrees gives edge points (200, 100) and (100, 200), chord midpoint (150,
                    // 150), and an angle of 45 degrees.
                    double startingAngleInRadians = WedgeMetricsUtilities.RadiansFromDegrees(this.StartingAngleInDegrees);
                    double endingAngleInRadians = WedgeMetricsUtilities.RadiansFromDegrees(this.EndingAngleInDegrees);

                    // Edge points come from GetPointOnEllipse on MenuRect at the full start and
                    // end angles, not the inside-margin angles.
                    PointF startPt = WedgeMetricsUtilities.GetPointOnEllipse(outerRect, startingAngleInRadians);
                    PointF endPt = WedgeMetricsUtilities.GetPointOnEllipse(outerRect, endingAngleInRadians);

                    float boundX = System.Math.Min(startPt.X, endPt.X);
                    float boundY = System.Math.Min(startPt.Y, endPt.Y);
                    float boundX2 = System.Math.Max(startPt.X, endPt.X);
                    float boundY2 = System.Math.Max(startPt.Y, endPt.Y);

                    float boundWidth = boundX2 - boundX;
                    float boundHeight = boundY2 - boundY;

                    // The middle of the bounding box of the two points equals the midpoint of the
                    // chord between them.
                    float pointX = boundX + boundWidth / 2;
                    float pointY = boundY + boundHeight / 2;

                    PointF point = new PointF(pointX, pointY);

                    // if the boundrect's center isn't the wedge's outer rect's center, we need to calculate the angle differnetly                
                    float a = (float)MenuMetrics<T>.GetAngleInRadiansFromPoint(outerRect, point);
                    return a;
                }
            }

            /// <summary>
            /// Builds a new path for one part of this span. The first switch chooses how many
            /// degrees of gap to leave between neighbouring wedges; the second chooses the ring or
            /// pie shape and the rectangles that bound it. GetWedgePath caches the result.
            /// </summary>
            private T CalculateWedgePath(WedgeSpanInfo wedgeSpanInfo, WedgeParts wedgePart)
            {
                float spacing;
                // Whole-wedge and gauge shapes use no gap, tool-related shapes use the configured
                // spacing, and the focus outline uses the spacing plus 2 degrees so it sits just
                // inside its tool area.
                switch (wedgePart)
                {
                    case WedgeParts.Wedge:
                    case WedgeParts.NumericGaugeArea:
                    case WedgeParts.NumericGaugeTrackIncludingTickMarks:
                    case WedgeParts.NumericGaugeTrack:
                        {
                            spacing = 0;
                            break;
                        }
                    case WedgeParts.ToolArea:
                    case WedgeParts.InnerToolArea:
                    case WedgeParts.DrillDownButton:
                    case WedgeParts.HighlightArc:
                    case WedgeParts.ColorWellColor:
                    case WedgeParts.ColorWellHitTest:
                    case WedgeParts.ColorWellParentPreview:
                        {
                            spacing = this.menuMetrics.WedgeSpacingInDegrees;
                            break;
                        }

                    case WedgeParts.ToolFocusRect:
                        {
                            spacing = this.menuMetrics.WedgeSpacingInDegrees + 2;
                            break;
                        }

                    default:
                        {
                            spacing = 0;
                            break;
                        }
                }

                // The start index comes from this object's span info while the span count comes
                // from the argument; GetWedgePath always passes this object's own span info, so
                // both describe the same span.
                int startingWedgeIndex = this.wedgeSpanInfo.StartingWedgeIndex;
                int span = wedgeSpanInfo.Span;
                float sweep = this.menuMetrics.SweepofSingleWedgeInDegrees;
                float originAngle = this.menuMetrics.WedgeOriginAngleInDegrees;

                // OuterRect is the bounds for the pie-shaped parts and the starting point of the
                // DrillDownButton ring.
                RectangleF rect = this.menuMetrics.OuterRect;

                T path;
                switch (wedgePart)
                {
                    case WedgeParts.Wedge:
                    case WedgeParts.ToolArea:
                        path = WedgeMetrics.GetWedgePath(
                            rect, startingWedgeIndex, span, originAngle, sweep, spacing, this.menuMetrics.PathBuilderFactory);
                        break;

                    // Ring from the inner area's edge in to the center button, so these parts
                    // never cover the outer ring or the button.
                    case WedgeParts.InnerToolArea:
                    case WedgeParts.NumericGaugeArea:
                        {
                            path = WedgeMetrics.GetPartialRingPath(
                                this.menuMetrics.InnerRect, this.menuMetrics.CenterButtonRect,
                                startingWedgeIndex, span, originAngle, sweep, spacing, this.menuMetrics.PathBuilderFactory);

                            break;
                        }

                    // Ring covering the outer ring band: OuterRect shrunk by a 1-pixel border on
                    // each side, down to InnerRect. With a 199 OuterRect the outer edge is 197
                    // wide.
                    case WedgeParts.DrillDownButton:
                        {
                            int borderWidth = 1;
                            MenuMetrics<T>.InflateSafe(ref rect, -borderWidth, -borderWidth);
                            int ringThickness = this.menuMetrics.OuterRingThickness;

                            path = WedgeMetrics.GetPartialRingPath(
                                rect,
                                this.menuMetrics.InnerRect,
                                startingWedgeIndex, span, originAngle, sweep, spacing, this.menuMetrics.PathBuilderFactory);
                            break;
                        }

                    // Both parts are a thin ring whose inner edge is one track thickness (2)
                    // inside its outer edge; they differ only in how far in from InnerRect the
                    // outer edge sits.
                    case WedgeParts.HighlightArc:
                    case WedgeParts.NumericGaugeTrack:
                        {
                            RectangleF outerRect = this.menuMetrics.InnerRect;
                            float outerXOffset = MenuMetrics<T>.NumericGaugeToolTrackThickness;
                            float outerYOffset = MenuMetrics<T>.NumericGaugeToolTrackThickness;

                            // The gauge track is inset by one eighth of the inner area's size
                            // instead of the fixed 2. With a 159-wide InnerRect the offset is
                            // 19.875, giving an outer edge 119.25 wide and an inner edge 115.25
                            // wide.
                            if (wedgePart == WedgeParts.NumericGaugeTrack)
                            {
                                outerXOffset = outerRect.Width / 8;
                                outerYOffset = outerRect.Height / 8;
                            }

                            MenuMetrics<T>.InflateSafe(ref outerRect, -outerXOffset, -outerYOffset);

                            RectangleF innerRect = outerRect;

                            float innerOffset = MenuMetrics<T>.NumericGaugeToolTrackThickness;
                            MenuMetrics<T>.InflateSafe(ref innerRect, -innerOffset, -innerOffset);



                            path = WedgeMetrics.GetPartialRingPath(
                                outerRect,
                                innerRect,
                                startingWedgeIndex, span, originAngle, sweep, spacing, this.menuMetrics.PathBuilderFactory);


                            break;
                        }

                    // Same one-eighth inset as the track, then widened outward by the tick length
                    // and inward by the track thickness plus the tick length. With a 159 InnerRect
                    // the outer edge is 127.25 and the inner edge 115.25, which is also the
                    // track's inner edge.
                    case WedgeParts.NumericGaugeTrackIncludingTickMarks:
                        {
                            RectangleF outerRect = this.menuMetrics.InnerRect;

                            float outerXOffset = outerRect.Width / 8;
                            float outerYOffset = outerRect.Height / 8;
                            MenuMetrics<T>.InflateSafe(ref outerRect, -outerXOffset, -outerYOffset);
                            // Growing by the tick length reaches past the track's outer edge of
                            // 119.25 to 127.25, leaving room for tick marks outside the track.
                            MenuMetrics<T>.InflateSafe(ref outerRect, MenuMetrics<T>.NumericGaugeToolTickMarkLength, MenuMetrics<T>.NumericGaugeToolTickMarkLength);


                            RectangleF innerRect = outerRect;

                            float trackOffset = MenuMetrics<T>.NumericGaugeToolTrackThickness;

                            // Two insets in a row: first the track thickness, then the tick
                            // length, so 127.25 becomes 123.25 and then 115.25.
                            MenuMetrics<T>.InflateSafe(ref innerRect, -trackOffset, -trackOffset);

                            float tickmarkPadding = MenuMetrics<T>.NumericGaugeToolTickMarkLength;
                            MenuMetrics<T>.InflateSafe(ref innerRect, -tickmarkPadding, -tickmarkPadding);

                            path = WedgeMetrics.GetPartialRingPath(
                                outerRect,
                                innerRect,
                                startingWedgeIndex, span, originAngle, sweep, spacing, this.menuMetrics.PathBuilderFactory);

                            break;
                        }

                    // Ring for the color swatches, from just inside the inner area (2 pixels) down
                    // to an edge built from a quarter inset plus 8. With a 159 InnerRect: outer
                    // 155, inner 159 minus 79.5 is 79.5, plus 16 is 95.5.
                    case WedgeParts.ColorWellColor:
                        {
                            RectangleF innerRect = this.menuMetrics.InnerRect;

                            RectangleF rectOfWell = innerRect;
                            float colorWellPadding = 2;
                            MenuMetrics<T>.InflateSafe(ref rectOfWell, -colorWellPadding, -colorWellPadding);

                            // Quarter of the width and height taken from each side, so the
                            // rectangle is halved before the 8-pixel growth.
                            RectangleF rectOfColors = innerRect;
                            float xPadding = rectOfColors.Width / 4;
                            float yPadding = rectOfColors.Height / 4;
                            MenuMetrics<T>.InflateSafe(ref rectOfColors, -xPadding, -yPadding);

                            float padding = 8;
                            MenuMetrics<T>.InflateSafe(ref rectOfColors, padding, padding);

                            path = WedgeMetrics.GetPartialRingPath(
                                rectOfWell,
                                rectOfColors,
                                startingWedgeIndex, span, originAngle, sweep, spacing, this.menuMetrics.PathBuilderFactory);
                            break;
                        }

                    // Same inner edge as the color ring (95.5 for a 159 InnerRect) but reaching
                    // all the way out to InnerRect with no 2-pixel inset, so hit tests cover the
                    // whole swatch band.
                    case WedgeParts.ColorWellHitTest:
                        {
                            RectangleF outerRect = this.menuMetrics.InnerRect,
                                innerRect = this.menuMetrics.InnerRect;

                            float xPadding = innerRect.Width / 4;
                            float yPadding = innerRect.Height / 4;

                            MenuMetrics<T>.InflateSafe(ref innerRect, -xPadding, -yPadding);

                            float padding = 8;
                            MenuMetrics<T>.InflateSafe(ref innerRect, padding, padding);

                            path = WedgeMetrics.GetPartialRingPath(
                                outerRect,
                                innerRect,
                                startingWedgeIndex, span, originAngle, sweep, spacing, this.menuMetrics.PathBuilderFactory);
                            break;
                        }

                    // Ring between the quarter-inset inner area shrunk by 2 more and the center
                    // button grown by 11. With a 159 InnerRect and a 34.63 button: outer 75.5,
                    // inner 56.63.
                    case WedgeParts.ColorWellParentPreview:
                        {
                            RectangleF rectOfColors = this.menuMetrics.InnerRect;
                            float xPadding = rectOfColors.Width / 4;
                            float yPadding = rectOfColors.Height / 4;

                            MenuMetrics<T>.InflateSafe(ref rectOfColors, -xPadding, -yPadding);

                            float tinyPadding = 2;

                            MenuMetrics<T>.InflateSafe(ref rectOfColors, -tinyPadding, -tinyPadding);

                            tinyPadding = 11;

                            // The 11-pixel growth keeps this ring clear of the center button's
                            // edge.
                            RectangleF innerRect = this.menuMetrics.CenterButtonRect;
                            MenuMetrics<T>.InflateSafe(ref innerRect, tinyPadding, tinyPadding);

                            path = WedgeMetrics.GetPartialRingPath(
                                rectOfColors,
                                innerRect,
                                startingWedgeIndex, span, originAngle, sweep, spacing, this.menuMetrics.PathBuilderFactory);
                            break;
                        }

                    // Outline ring 4 pixels inside InnerRect and reaching to the center button;
                    // with a 159 InnerRect its outer edge is 151 wide.
                    case WedgeParts.ToolFocusRect:
                        {
                            int focusRectOffset = -4;

                            RectangleF outerRect = this.menuMetrics.InnerRect;
                            MenuMetrics<T>.InflateSafe(ref outerRect, focusRectOffset, focusRectOffset);

                            RectangleF innerRect = this.menuMetrics.CenterButtonRect;

                            path = WedgeMetrics.GetPartialRingPath(
                                outerRect,
                                innerRect,
                                startingWedgeIndex, span, originAngle, sweep, spacing, this.menuMetrics.PathBuilderFactory);
                            break;
                        }

                    // Any other part falls back to the full pie wedge on OuterRect with no
                    // spacing.
                    default:
                        path = WedgeMetrics.GetWedgePath(
                            rect, startingWedgeIndex, span, originAngle, sweep, spacing, this.menuMetrics.PathBuilderFactory);
                        break;
                }

                return path;
            }


            /// <summary>
            /// Returns null when no tick values were given; otherwise binds a new gauge helper to
            /// this wedge and its values.
            /// </summary>
            private NumericGaugeMetricsInfo GetNumericGaugeMetrics()
            {
                if (this.tickmarkValues == null)
                    return null;

                return new NumericGaugeMetricsInfo(this, this.tickmarkValues);
            }
            #endregion Private Methods

            #region Internal Methods

            #region Static methods

            /// <summary>
            /// Gets a path for a partial ring covering a single wedge
            /// </summary>
            /// <param name="outerRect">The rect for the outer ring of the wedge</param>
            /// <param name="innerRect">The rect for the inner ring of the wedge</param>
            /// <param name="startingWedgeIndex">The wedge number in which this wedge's path starts</param>
            /// <param name="wedgeSpan">The number of wedges that make up this wedge's span</param>
            /// <param name="originAngle">The angle from the center of the rect in the direction of the center button</param>
            /// <param name="sweepOfSingleWedgeInDegrees">The arc length (from the center of the rect) within which a single wedge is drawn</param>
            /// <param name="wedgeSpacingInDegrees">The number of degrees between this wedge and the adjacent wedges</param>
            /// <returns>The path built by the factory</returns>
            public static T GetPartialRingPath(RectangleF outerRect, RectangleF innerRect,
                int startingWedgeIndex, int wedgeSpan,
                float originAngle, float sweepOfSingleWedgeInDegrees, float wedgeSpacingInDegrees,
                Func<T> pathBuilderFactory)
            {
                // Builds a ring segment for a span: an arc on the outer ellipse, a line inward, an
                // arc back along the inner ellipse, and a line out. Worked case with origin -90,
                // single sweep 45, index 0, span 1, spacing 4: start -88, sweep 41, end -47.
                float halfSpacing = wedgeSpacingInDegrees / 2;

                float width = outerRect.Width / 2,
                    height = outerRect.Height / 2;

                PointF rectCenter = new PointF(
                    outerRect.Left + width,
                    outerRect.Top + height);

                // draw the wedges 
                float startingAngleInDegrees = originAngle +
                    sweepOfSingleWedgeInDegrees * startingWedgeIndex;

                // Half the spacing moves the start in, and subtracting the whole spacing below
                // moves the end in by the other half.
                startingAngleInDegrees += halfSpacing;

                float sweepInDegrees = sweepOfSingleWedgeInDegrees * wedgeSpan;

                // Full spacing is removed before the 360 check, so only a span covering the whole
                // circle with zero spacing is drawn as a complete ring.
                sweepInDegrees -= wedgeSpacingInDegrees;

                float endingAngleInDegrees = startingAngleInDegrees + sweepInDegrees;

                double startingAngleInRadians =
                    WedgeMetricsUtilities.RadiansFromDegrees(startingAngleInDegrees);

                double endingAngleInRadians =
                    WedgeMetricsUtilities.RadiansFromDegrees(endingAngleInDegrees);

                PointF outerStartPoint,
                    outerEndPoint,
                    innerStartPoint,
                    innerEndPoint;
                // Names aside, the point pairs differ only by angle: the first two sit at the
                // ending angle and the last two at the starting angle, on the outer and inner
                // ellipse respectively.
                outerStartPoint = WedgeMetricsUtilities.GetPointOnEllipse(outerRect, endingAngleInRadians);
                innerStartPoint = WedgeMetricsUtilities.GetPointOnEllipse(innerRect, endingAngleInRadians);

                innerEndPoint = WedgeMetricsUtilities.GetPointOnEllipse(innerRect, startingAngleInRadians);
                outerEndPoint = WedgeMetricsUtilities.GetPointOnEllipse(outerRect, startingAngleInRadians);

                T wedgePath = pathBuilderFactory();

                // An exact 360 sweep cannot be drawn as one arc with end caps, so the else branch
                // adds two whole ellipses instead.
                if (sweepInDegrees != 360)
                {
                    // An empty outer rectangle leaves the path with nothing added.
                    if (!outerRect.IsEmpty)
                    {
                        // After the outer arc ends at the ending angle, the line goes inward at
                        // that angle and the inner arc runs back with a negative sweep, so the
                        // outline is traced in one continuous direction.
                        wedgePath.AddArc(outerRect, startingAngleInDegrees, sweepInDegrees);

                        wedgePath.AddLine(outerStartPoint, innerStartPoint);

                        // With an empty inner rectangle the inner arc is skipped and the two lines
                        // meet at the inner points, giving a shape closer to a pie slice.
                        if (!innerRect.IsEmpty)
                        {
                            wedgePath.AddArc(innerRect, endingAngleInDegrees, -sweepInDegrees);
                        }

                        wedgePath.AddLine(innerEndPoint, outerEndPoint);
                    }
                }
                else
                {
                    wedgePath.AddEllipse(outerRect);
                    wedgePath.AddEllipse(innerRect);
                }

                return wedgePath;
            }

            /// <summary>
            /// Gets a path for a single wedge
            /// </summary>
            /// <param name="rect">The rect for the wedge</param>
            /// <param name="startingWedgeIndex">The wedge number in which this wedge's path starts</param>
            /// <param name="wedgeSpan">The number of wedges that make up this wedge's span</param>
            /// <param name="originAngle">The angle from the center of the rect in the direction of the center button</param>
            /// <param name="sweepOfSingleWedgeInDegrees">The arc length (from the center of the rect) within which a single wedge is drawn</param>
            /// <param name="wedgeSpacingInDegrees">The number of degrees between this wedge and the adjacent wedges</param>
            /// <returns>The path built by the factory</returns>
            public static T GetWedgePath(RectangleF rect,
                int startingWedgeIndex, int wedgeSpan,
                float originAngle, float sweepOfSingleWedgeInDegrees, float wedgeSpacingInDegrees,
                Func<T> pathBuilderFactory)
            {
                // Builds a pie slice from the center of rect: a line out to the start edge, an
                // arc, and a line back. Worked case with origin -90, single sweep 45, index 1,
                // span 1, spacing 4: start -43, sweep 41, end -2.
                float halfSpacing = wedgeSpacingInDegrees / 2;

                float width = rect.Width / 2,
                    height = rect.Height / 2;

                PointF rectCenter = new PointF(
                    rect.Left + width,
                    rect.Top + height);

                // draw the wedges 
                float startingAngleInDegrees = originAngle +
                    sweepOfSingleWedgeInDegrees * startingWedgeIndex;

                startingAngleInDegrees += halfSpacing;

                float sweepInDegrees = sweepOfSingleWedgeInDegrees * wedgeSpan;

                // The full-circle check runs before the spacing is removed, so a span covering all
                // wedges becomes a plain ellipse even when spacing is non-zero, unlike
                // GetPartialRingPath.
                if (sweepInDegrees == 360)
                {
                    T path = pathBuilderFactory();
                    path.AddEllipse(rect);
                    return path;
                }

                // Removing the whole spacing after the start was moved by half leaves an equal gap
                // at both edges.
                sweepInDegrees -= wedgeSpacingInDegrees;

                float endingAngleInDegrees = startingAngleInDegrees + sweepInDegrees;

                double startingAngleInRadians = WedgeMetricsUtilities.RadiansFromDegrees(startingAngleInDegrees);
                double endingAngleInRadians = WedgeMetricsUtilities.RadiansFromDegrees(endingAngleInDegrees);

                PointF startPoint = WedgeMetricsUtilities.GetPointOnEllipse(rect, startingAngleInRadians);
                PointF endPoint = WedgeMetricsUtilities.GetPointOnEllipse(rect, endingAngleInRadians);

                T wedgePath = pathBuilderFactory();
                // Center to start point, arc, then end point back to center closes the slice.
                wedgePath.AddLine(rectCenter, startPoint);
                wedgePath.AddArc(rect, startingAngleInDegrees, sweepInDegrees);
                wedgePath.AddLine(endPoint, rectCenter);

                return wedgePath;
            }



            #endregion
            #endregion Internal Methods

            #region Public Methods

            /// <summary>
            /// Gets the angle in degrees that points at the center of the wedge
            /// </summary>
            public double GetCenterAngleInDegrees()
            {
                // Degrees form derived from the cached radians value, then cached itself; the
                // value is stored as float, so it carries float precision.
                if (this.centerAngleInDegrees == null)
                    this.centerAngleInDegrees =
                        (float)WedgeMetricsUtilities.DegreesFromRadians(this.GetCenterAngleInRadians());

                return this.centerAngleInDegrees.Value;
            }

            /// <summary>
            /// Gets the angle in radians that points at the center of the wedge
            /// </summary>
            public double GetCenterAngleInRadians()
            {
                // Calculated once per WedgeMetrics and kept until this object is discarded with
                // the rest of the cache.
                if (this.centerAngleInRadians == null)
                    this.centerAngleInRadians = this.CalculateCenterAngleInRadians();

                return this.centerAngleInRadians.Value;
            }

            /// <summary>
            /// Returns the anchor point for a part, computing it once and storing it in a
            /// dictionary created on first use.
            /// </summary>
            internal PointF GetCenterPoint(WedgeParts wedgePart)
            {
                if (this.centerPoints == null)
                    this.centerPoints = new Dictionary<WedgeParts, PointF>();

                PointF result;

                if (!this.centerPoints.TryGetValue(wedgePart, out result))
                {
                    result = this.CalculateCenterPoint(wedgePart);
                    this.centerPoints[wedgePart] = result;
                }

                return result;
            }
            /// <summary>
            /// Picks an ellipse for the part and returns the point on it in the direction of the
            /// span's center angle. Parts not listed in the switch get (0, 0).
            /// </summary>
            private PointF CalculateCenterPoint(WedgeParts wedgePart)
            {
                RectangleF rect;
                switch (wedgePart)
                {
                    // MenuRect shrunk by half the ring thickness, so a 200-wide menu with a
                    // 20-pixel ring gives a 180-wide ellipse through the middle of the outer band.
                    case WedgeParts.DrillDownButton:
                        {
                            rect = this.menuMetrics.MenuRect;
                            int ringThickness = this.menuMetrics.OuterRingThickness;
                            float erodeWidth = ringThickness / 2f;
                            MenuMetrics<T>.InflateSafe(ref rect, -erodeWidth, -erodeWidth);

                            break;
                        }

                    // Shrinks OuterRect by a quarter of its truncated width and height on each
                    // side. With a 199 OuterRect, the truncated half is 99, the inset 49.5,
                    // leaving a 100-wide rect at (49.5, 49.5).
                    case WedgeParts.ToolArea:
                        {
                            rect = this.menuMetrics.OuterRect;

                            // The int casts truncate the halves, so 99.5 becomes 99 before the
                            // quarter offsets are taken.
                            float width = (int)(rect.Width / 2),
                                height = (int)(rect.Height / 2);

                            float sizeOfRectByDoingOneAndHalfOpposingSides = width;

                            float xOffset = sizeOfRectByDoingOneAndHalfOpposingSides / 2;
                            float yOffset = height / 2;
                            MenuMetrics<T>.InflateSafe(ref rect, -xOffset, -yOffset);

                            break;
                        }

                    // Aims for the midway between the inner area's edge and the button's edge,
                    // then widens by 10. With a 159 InnerRect and a 34.63 button: halves 79 and
                    // 17, difference 62, inset 31 gives 97, plus 10 each side gives 117.
                    case WedgeParts.InnerToolArea:
                        {
                            rect = this.menuMetrics.InnerRect;

                            float rectWidth = (int)(rect.Width / 2),
                                rectHeight = (int)(rect.Height / 2);

                            SizeF sz = this.menuMetrics.CenterButtonSize;

                            float diffWidth = (int)(sz.Width / 2),
                                diffheight = (int)(sz.Height / 2);

                            float width = rectWidth - diffWidth,
                                height = rectHeight - diffheight;

                            float xOffset = width / 2,
                                yOffset = height / 2;

                            MenuMetrics<T>.InflateSafe(ref rect, -xOffset, -yOffset);

                            // The 10-pixel margin moves the anchor outward from the exact midway
                            // ellipse toward the inner area's edge.
                            float margin = 10;
                            MenuMetrics<T>.InflateSafe(ref rect, margin, margin);

                            break;
                        }

                    // Whole wedge uses the full menu bounds, so its anchor lies on the outer edge.
                    case WedgeParts.Wedge:
                        {
                            rect = this.menuMetrics.MenuRect;
                            break;
                        }

                    // Returning here skips the shared angle lookup below, because no rectangle was
                    // chosen.
                    default:
                        return new PointF(0, 0);
                }

                // Every listed part shares the one center angle of the span; only the ellipse
                // radius differs.
                double angleInRadians = this.GetCenterAngleInRadians();

                return WedgeMetricsUtilities.GetPointOnEllipse(rect, angleInRadians);
            }

            /// <summary>
            /// Gets the path for a specified wedge part.
            /// </summary>
            /// <param name="wedgePart">One if the <see cref="WedgeParts"/></param>
            public T GetWedgePath(WedgeParts wedgePart)
            {
                // Paths are built once per part and kept; the caller does not own them, since
                // Dispose on this object disposes them.
                if (this.wedgePaths == null)
                    this.wedgePaths = new Dictionary<WedgeParts, T>();

                T path;
                if (!this.wedgePaths.TryGetValue(wedgePart, out path))
                {
                    path = this.CalculateWedgePath(this.wedgeSpanInfo, wedgePart);
                    this.wedgePaths[wedgePart] = path;
                }

                return path;
            }

            /// <summary>
            /// Bounds of the cached path for the part, so calling this also builds and caches that
            /// path.
            /// </summary>
            public RectangleF GetWedgeRect(WedgeParts wedgePart)
            {
                T path = this.GetWedgePath(wedgePart);
                return path.GetBounds();
            }

            #endregion Public Methods

            #endregion Methods

            #region NumericGaugeMetricsInfo
            /// <summary>
            /// Maps between gauge values and angles for one wedge span: tick i sits i single-wedge
            /// sweeps past the span's start, and values between ticks are interpolated linearly.
            /// </summary>
            internal class NumericGaugeMetricsInfo
            {
                private WedgeMetrics wedgeMetrics;
                private Dictionary<int, TickmarkMetrics> tickmarkMetricsDictionary;

                public NumericGaugeMetricsInfo(WedgeMetrics wedgeMetrics, int[] values)
                {
                    this.wedgeMetrics = wedgeMetrics;
                    this.BuildTickmarkMetrics(values, wedgeMetrics);
                }

                /// <summary>
                /// Creates one TickmarkMetrics per value, keyed by position, each covering one
                /// single-wedge sweep. With a start of 0 and a sweep of about 0.785, ticks 0, 1 and
                /// 2 sit at 0, 0.785 and 1.571 radians.
                /// </summary>
                private void BuildTickmarkMetrics(int[] values, WedgeMetrics wedgeMetrics)
                {
                    MenuMetrics<T> mm = wedgeMetrics.MenuMetrics;
                    float startingAngleInRadians = wedgeMetrics.StartingAngleInRadians;
                    float sweepOfSingleWedgeInRadians = mm.SweepofSingleWedgeInRadians;
                    this.tickmarkMetricsDictionary = new Dictionary<int, WedgeMetrics.TickmarkMetrics>();

                    for (int i = 0; i < values.Length; i++)
                    {
                        int tickmarkValue = values[i];

                        // The angle uses only the array position, not the tick value, so ticks are
                        // evenly spaced whatever their values are.
                        float angleOfTickInRadians = startingAngleInRadians +
                            (i * sweepOfSingleWedgeInRadians);

                        TickmarkMetrics tickmarkMetrics = this.CreateTickmarkMetrics(
                            this, tickmarkValue, angleOfTickInRadians, sweepOfSingleWedgeInRadians);

                        // Keys are the positions 0 to Length minus 1, which GetTickmarkMetrics
                        // relies on when it looks up i and i+1.
                        this.tickmarkMetricsDictionary.Add(i, tickmarkMetrics);
                    }
                }

                #region Public Properties
                public WedgeMetrics WedgeMetrics
                {
                    get { return this.wedgeMetrics; }
                }

                /// <summary>
                /// Number of stored ticks, equal to the length of the values array.
                /// </summary>
                public int TickmarkCount
                {
                    get { return this.tickmarkMetricsDictionary.Count; }
                }

                #endregion // Public Properties

                #region Internal Methods
                internal TickmarkMetrics CreateTickmarkMetrics(NumericGaugeMetricsInfo numericGaugeMetricsInfo, int value,
                    float angleInRadians, float sweepInRadians)
                {
                    return new TickmarkMetrics(numericGaugeMetricsInfo, value, angleInRadians, sweepInRadians);
                }
                #endregion // Internal Methods

                #region Public Methods
                /// <summary>
                /// Returns the angle for a value by walking tick pairs from the last usable tick
                /// down to the first, returning an exact match at once or interpolating inside the
                /// first pair that brackets the value. Values outside every pair give null; ticks
                /// may increase or decrease.
                /// </summary>
                public float? GetAngleInRadiansFromValue(int value)
                {
                    MenuMetrics<T> mm = this.WedgeMetrics.MenuMetrics;
                    // Only the first WedgeCount plus one ticks are considered, the most that fit
                    // around the circle; with 8 wedges and 12 values, ticks 0 to 8 are used.
                    int wedgeMax = System.Math.Min(this.TickmarkCount, mm.WedgeCount + 1);

                    // At least two ticks are needed to form a pair to interpolate between.
                    if (wedgeMax < 2)
                        return null;

                    bool foundSegmentToCheck = false;

                    TickmarkMetrics tm;
                    TickmarkMetrics tmNext = tm = null;
                    // Each step compares tick i with tick i-1; because a break leaves tm and
                    // tmNext pointing at the bracketing pair, the interpolation below uses them
                    // directly.
                    for (int i = wedgeMax - 1; i > 0; i--)
                    {
                        tm = this.GetTickmarkMetrics(i);
                        int iVal = tm.Value;
                        if (iVal == value)
                            return tm.StartingAngleInRadians;

                        tmNext = this.GetTickmarkMetrics(i - 1);
                        int iNextVal = tmNext.Value;

                        if (iNextVal == value)
                            return tmNext.StartingAngleInRadians;

                        // Bracket test for ticks whose values decrease going down the index, that
                        // is values rising with the index. The bounds are strict, since equal
                        // values were already returned above.
                        if (iVal < iNextVal && value > iVal && value < iNextVal)
                        {
                            foundSegmentToCheck = true;
                            break;
                        }

                        // Same test for values that fall as the index rises, so a gauge may run
                        // high to low around the circle.
                        if (iVal > iNextVal && value < iVal && value > iNextVal)
                        {
                            foundSegmentToCheck = true;
                            break;
                        }
                    }

                    // Worked case: ticks 0, 10 and 20 at angles a0, a1 and a2, value 15. At i=2
                    // the pair is 20 and 10; the value delta is -10, the distance -5, the fraction
                    // 0.5, so the angle is a2 plus half of a1 minus a2.
                    if (foundSegmentToCheck)
                    {
                        // Need to find the percentage of which the value falls between ...

                        // I think decimals should be allowed here, if we round the value up/down we'll lose small degrees of accuracy.
                        float wedgeAngleDelta = (float)(tmNext.Value - tm.Value);
                        float distOfValueBetweenWedges = (float)(value - tm.Value);

                        float percentBetweenPoints = distOfValueBetweenWedges / wedgeAngleDelta;
                        float distOfValueToAnglesDelta = (tmNext.StartingAngleInRadians - tm.StartingAngleInRadians) * percentBetweenPoints;

                        return tm.StartingAngleInRadians + distOfValueToAnglesDelta;
                    }

                    // Reached when fewer than two usable ticks exist beyond the guard, or when the
                    // value lies outside every pair.
                    return null;
                }

                /// <summary>
                /// Looks up a tick by position and returns null for any index that was not built,
                /// which GetValueFromAngle uses to detect the last tick.
                /// </summary>
                public TickmarkMetrics GetTickmarkMetrics(int index)
                {
                    TickmarkMetrics result;
                    if (!this.tickmarkMetricsDictionary.TryGetValue(index, out result))
                        return null;

                    return result;
                }

                /// <summary>
                /// Finds the tick segment that contains the angle, then interpolates toward the
                /// next tick's value by how far through the segment the angle lies, rounding to a
                /// whole value. Returns null when the angle falls in no segment.
                /// </summary>
                public int? GetValueFromAngle(float angleInRadians)
                {
                    MenuMetrics<T> mm = this.WedgeMetrics.MenuMetrics;
                    float distBetweenWedges = mm.SweepofSingleWedgeInRadians;

                    TickmarkMetrics clickedOn = null;
                    // Same cap as GetAngleInRadiansFromValue: at most WedgeCount plus one ticks
                    // are searched.
                    int tickRecords = System.Math.Min(this.TickmarkCount, mm.WedgeCount + 1);
                    float distOfValueFromWedgePoint = 0;
                    int currIndex = 0;
                    // The input is normalized with the same routine as the tick angles so both
                    // sides of each comparison use one range.
                    angleInRadians = (float)WedgeMetricsUtilities.NormalizeRadians(angleInRadians);
                    for (int i = 0; i < tickRecords; i++)
                    {
                        TickmarkMetrics tm = this.GetTickmarkMetrics(i);
                        float tmBegin = (float)WedgeMetricsUtilities.NormalizeRadians(tm.StartingAngleInRadians);

                        // The angles are normalized, so a segment that crosses the wrap point
                        // ends up with tmEnd below tmBegin. The branch below handles that case.
                        float tmEnd = (float)WedgeMetricsUtilities.NormalizeRadians(tm.EndingAngleInRadians);

                        if ((angleInRadians >= tmBegin && angleInRadians <= tmEnd))
                        {
                            clickedOn = tm;
                            distOfValueFromWedgePoint = angleInRadians - tmBegin;
                            currIndex = i;
                            break;
                        }
                        else if (tmBegin > tmEnd)
                        {
                            // Inside a wrapping segment the angle is either past the normalized
                            // start or before the normalized end; in the second case one full turn
                            // is added so the distance from the start comes out positive.
                            if (angleInRadians > tmBegin)
                            {
                                clickedOn = tm;
                                distOfValueFromWedgePoint = (angleInRadians) - tmBegin;
                                currIndex = i;
                                break;
                            }
                            else if (angleInRadians < tmEnd)
                            {
                                clickedOn = tm;
                                distOfValueFromWedgePoint = (angleInRadians + (float)(2 * System.Math.PI)) - tmBegin;
                                currIndex = i;
                                break;
                            }
                        }
                    }

                    if (clickedOn != null)
                    {
                        // Fraction of the segment covered, measured against one wedge's sweep,
                        // which is also each tick's segment length.
                        float percentOfWedge = distOfValueFromWedgePoint / distBetweenWedges;
                        TickmarkMetrics tmNext = this.GetTickmarkMetrics(currIndex + 1);

                        float ret;

                        // Worked case: ticks valued 0 and 10, angle one quarter into tick 0's
                        // segment: 0 plus 10 times 0.25 gives 2.5. The last tick has no successor,
                        // so its own value is returned for the whole of its segment.
                        if (tmNext != null)
                            ret = clickedOn.Value + (tmNext.Value - clickedOn.Value) * percentOfWedge;
                        else
                            ret = clickedOn.Value;

                        // Math.Round with zero digits uses round-half-to-even, so 2.5 becomes 2
                        // and 3.5 becomes 4.
                        return (int)Math.Round(ret, 0);
                    }

                    return null;
                }
                #endregion // Public Methods
            }
            #endregion NumericGaugeMetricsInfo

            #region TickmarkMetrics
            /// <summary>
            /// One tick on the gauge: its value, the angle where it sits and the sweep to the next
            /// tick, plus lazily computed line ends, bounds and label position measured on the
            /// parent menu's gauge rectangles.
            /// </summary>
            internal class TickmarkMetrics
            {
                private NumericGaugeMetricsInfo numericGaugeMetricsInfo;
                private int value;
                private float startingAngleInRadians;
                private float sweepInRadians;
                private PointF? point1;
                private PointF? point2;
                private RectangleF? rect;
                private float? endingAngleInRadians;

                public TickmarkMetrics(NumericGaugeMetricsInfo numericGaugeMetricsInfo, int value,
                    float angleInRadians, float sweepInRadians)
                {
                    this.value = value;
                    this.startingAngleInRadians = angleInRadians;
                    this.sweepInRadians = sweepInRadians;

                    this.numericGaugeMetricsInfo = numericGaugeMetricsInfo;
                }

                /// <summary>
                /// Each of these three rects reads through to the MenuMetrics cache on every
                /// access, so tick geometry follows the menu's gauge rectangles.
                /// </summary>
                private RectangleF InnerRect
                {
                    get { return this.numericGaugeMetricsInfo.WedgeMetrics.MenuMetrics.NumericGaugeToolTrackRect; }
                }

                private RectangleF OuterRect
                {
                    get { return this.numericGaugeMetricsInfo.WedgeMetrics.MenuMetrics.NumericGaugeToolTickmarkRect; }
                }

                private RectangleF TextRect
                {
                    get { return this.numericGaugeMetricsInfo.WedgeMetrics.MenuMetrics.NumericGaugeToolTextRect; }
                }

                #region Public Properties
                public float EndingAngleInRadians
                {
                    get
                    {
                        if (this.endingAngleInRadians == null)
                            this.endingAngleInRadians = this.StartingAngleInRadians + this.SweepInRadians;

                        return this.endingAngleInRadians.Value;
                    }
                }

                /// <summary>
                /// Inner end of the tick line, on the track ellipse at the tick's angle; cached
                /// after the first read.
                /// </summary>
                public PointF Point1
                {
                    get
                    {
                        if (this.point1 == null)
                            this.point1 = WedgeMetricsUtilities.GetPointOnEllipse(this.InnerRect, this.StartingAngleInRadians);

                        return this.point1.Value;
                    }
                }

                /// <summary>
                /// Outer end of the tick line, on the tick-mark ellipse at the same angle; because
                /// the track rect sits one tick length inside it, the line spans that gap.
                /// </summary>
                public PointF Point2
                {
                    get
                    {
                        if (this.point2 == null)
                            this.point2 = WedgeMetricsUtilities.GetPointOnEllipse(this.OuterRect, this.StartingAngleInRadians);

                        return this.point2.Value;
                    }
                }

                public float StartingAngleInRadians
                {
                    get { return this.startingAngleInRadians; }
                }

                public float SweepInRadians
                {
                    get { return this.sweepInRadians; }
                }

                /// <summary>
                /// Bounds spanning both tick line ends, built by GetRectFromPoints and cached.
                /// </summary>
                public RectangleF Rect
                {
                    get
                    {
                        if (this.rect == null)
                            this.rect = WedgeMetricsUtilities.GetRectFromPoints(this.Point1, this.Point2);

                        return this.rect.Value;
                    }
                }

                public int Value
                {
                    get { return this.value; }
                }


                #endregion // Public Properties
                #region Public Methods

                /// <summary>
                /// Centers a box of the given text size on the text ellipse at the tick's angle. A
                /// 20 by 10 label at point (50, 30) gives a rect at (40, 25).
                /// </summary>
                public RectangleF CalculateLabelRect(SizeF textSize)
                {
                    PointF point = WedgeMetricsUtilities.GetPointOnEllipse(this.TextRect, this.StartingAngleInRadians);

                    return new RectangleF(
                        point.X - textSize.Width / 2,
                        point.Y - textSize.Height / 2,
                        textSize.Width, textSize.Height);
                }

                #endregion // Public Methods
            }
            #endregion TickmarkMetrics

            #region Dispose
            /// <summary>
            /// Disposes every cached wedge path and detaches from the parent; called by the
            /// parent's DisposeCachedMetrics, after which this object must not be used.
            /// </summary>
            public void Dispose()
            {
                if (this.wedgePaths != null)
                {
                    foreach (T path in this.wedgePaths.Values)
                        path.Dispose();
                }

                // Clearing the parent reference means any later property read that needs the menu
                // geometry fails instead of returning values from outdated settings.
                this.menuMetrics = null;
            }
            #endregion Dispose
        }
        #endregion // WedgeMetrics

        /// <summary>
        /// Cached menu paths per part, owned by this object and disposed by DisposeCachedMetrics.
        /// </summary>
        private Dictionary<MenuParts, T> menuGraphicsPaths;
        /// <summary>
        /// WedgeMetrics cached per span; dropped and disposed as a whole when the settings version
        /// changes.
        /// </summary>
        private Dictionary<WedgeSpanInfo, WedgeMetrics> wedgeMetrics;
        /// <summary>
        /// Creates every path this object and its WedgeMetrics build, including the ones cached in
        /// both dictionaries.
        /// </summary>
        internal readonly Func<T> PathBuilderFactory;
        /// <summary>
        /// Nullable caches for the main rectangles and points; null means not yet computed for the
        /// current version, and Verify resets them all together.
        /// </summary>
        private RectangleF? outerRect;
        private RectangleF? innerRect;
        private RectangleF? centerButtonRect;
        private SizeF? centerButtonSize;
        private PointF? centerPoint;

    #region Constants

        /// <summary>
        /// Starting direction before rotation; at -90 degrees the menu's origin points toward the
        /// top, matching the -pi/2 that GetAngleInRadiansFromPoint yields for a point straight
        /// above the center.
        /// </summary>
        internal const float baseAngleInDegrees = -90;

        #endregion // Constants

    #region Private Variables

        /// <summary>
        /// Gauge rectangle caches, cleared by Verify together with the others because each derives
        /// from InnerRect.
        /// </summary>
        private RectangleF? numericGaugeToolTextRect;
        private RectangleF? numericGaugeToolTickMarkRect;
        private RectangleF? numericGaugeToolTrackRect;
        private RectangleF? numericGaugeToolSpokeRect;

        /// <summary>
        /// Sweep caches; the radians value is derived from the degrees value, so both are reset at
        /// once.
        /// </summary>
        private float? sweepofSingleWedgeInDegrees;
        private float? sweepofSingleWedgeInRadians;
    #endregion // Private Variables
        /// <summary>
        /// Invalidates all cached geometry when the settings version differs from the last one
        /// seen. Every cached getter calls this first, so each read after a settings change
        /// recomputes from fresh input.
        /// </summary>
        internal void Verify()
        {
            // Only inequality is tested, so any change to the Version number, up or down, triggers
            // a reset.
            if (this.lastVerifiedVersion != this.menuSettings.Version)
            {
                // Disposing first releases paths still held in the old dictionaries before the
                // references to them are lost.
                this.DisposeCachedMetrics();

                this.innerRect = null;
                this.outerRect = null;
                this.centerButtonSize = null;
                this.centerButtonRect = null;
                this.sweepofSingleWedgeInDegrees = null;
                this.sweepofSingleWedgeInRadians = null;
                this.centerPoint = null;

                this.numericGaugeToolTextRect = null;
                this.numericGaugeToolTickMarkRect = null;
                this.numericGaugeToolTrackRect = null;
                this.numericGaugeToolSpokeRect = null;
                // The version is recorded last, after every cache has been cleared.
                this.lastVerifiedVersion = this.menuSettings.Version;
            }
        }

        /// <summary>
        /// Returns the cached path for a menu part, building it on first request for the current
        /// settings version. The path stays owned by this object and is disposed on the next
        /// version change or Dispose.
        /// </summary>
        internal T GetMenuPath(MenuParts menuPart)
        {
            this.Verify();

            if (this.menuGraphicsPaths == null)
                this.menuGraphicsPaths = new Dictionary<MenuParts, T>();

            T result;
            // Each part is built once per version; later calls return the same path instance.
            if (!this.menuGraphicsPaths.TryGetValue(menuPart, out result))
            {
                result = this.CalculateMenuPath(menuPart);
                this.menuGraphicsPaths[menuPart] = result;
            }

            return result;
        }

        #region GetWedgeMetrics

        /// <summary>
        /// Returns the WedgeMetrics for a span, creating it on first request. The cache is keyed
        /// only by span info, so tick values passed on a later call for an already cached span are
        /// ignored.
        /// </summary>
        internal WedgeMetrics GetWedgeMetrics(WedgeSpanInfo wedgeSpanInfo, int[] tickmarkValues)
        {
            this.Verify();

            if (this.wedgeMetrics == null)
                this.wedgeMetrics = new Dictionary<WedgeSpanInfo, WedgeMetrics>();

            WedgeMetrics result;

            // Lookup depends on how WedgeSpanInfo compares as a dictionary key; equal keys share
            // one WedgeMetrics.
            if (!this.wedgeMetrics.TryGetValue(wedgeSpanInfo, out result))
            {
                result = new WedgeMetrics(wedgeSpanInfo, this, tickmarkValues);
                this.wedgeMetrics[wedgeSpanInfo] = result;
            }

            return result;
        }

        /// <summary>
        /// Forwards with no tick values; if this span is requested later with tick values, the
        /// cached object still has none.
        /// </summary>
        internal WedgeMetrics GetWedgeMetrics(WedgeSpanInfo wedgeSpanInfo)
        {
            return this.GetWedgeMetrics(wedgeSpanInfo, null);
        }

        #endregion GetWedgeMetrics

        /// <summary>
        /// Inflates rect in place unless it is already empty, so a collapsed rectangle stays
        /// collapsed instead of growing or shrinking further. Negative amounts shrink; a 100-wide
        /// rect inflated by -10 becomes 80 wide.
        /// </summary>
        internal static void InflateSafe(ref RectangleF rect, float x, float y)
        {
            // Because of this check, a chain of insets starting from a zero-size InnerRect keeps
            // every derived rectangle at zero size at the same point.
            if (rect.IsEmpty)
            {
                return;
            }
            rect.Inflate(x, y);
        }

        /// <summary>
        /// Releases all cached paths and WedgeMetrics; the nullable rectangle caches are left as
        /// they are.
        /// </summary>
        public void Dispose()
        {
            this.DisposeCachedMetrics();
        }
    }
}
