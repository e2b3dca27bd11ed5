/*
 * Supplies the key-tip system with one key tip per numeric gauge tickmark. The tip is placed on
 * the menu's outer ellipse at the tickmark's starting angle, and activating it sets the gauge
 * tool's value to that tickmark's value. The constructor stores the tool, wedge index and
 * tickmark, builds the wedge span once, and caches the tickmark's position in the tool's Tickmarks
 * collection. That cached position is used both as the caption and to look up the tickmark's
 * layout metrics. Enabled and visible state are read from the tool each time they are queried.
 */
using System;

using Infragistics.Win.KeyTips;
using System.Drawing;
using Infragistics.Win.UltraWinRadialMenu.Internal;
using Infragistics.Win.UltraWinRadialMenu.Shared;

namespace Infragistics.Win.UltraWinRadialMenu
{
    class NumericGaugeTickmarkKeyTipProvider : IKeyTipProvider
    {
        #region Private Vars

        private RadialMenuNumericGaugeTool tool;
        private int wedgeIndex;
        private NumericGaugeToolTickmark tickmark;
        private WedgeSpanInfo wedgeSpanInfo;
        /// <summary>
        /// Position of the tickmark in tool.Tickmarks, taken once in the constructor, so later
        /// reordering of the collection is not reflected here.
        /// </summary>
        private int index;

        #endregion // Private Vars

        #region Constructor

        internal NumericGaugeTickmarkKeyTipProvider( RadialMenuNumericGaugeTool tool, int wedgeIndex, NumericGaugeToolTickmark tickmark )
        {
            this.tool = tool;
            this.wedgeIndex = wedgeIndex;
            this.tickmark = tickmark;
            // Pairs this wedge index with the tool's resolved wedge span; it is built once, so
            // Location does not see a later change to the span.
            this.wedgeSpanInfo = new WedgeSpanInfo( wedgeIndex, tool.WedgeSpanResolved );

            this.index = this.tool.Tickmarks.IndexOf( this.tickmark );
        }

        #endregion // Constructor

        #region IKeyTipProvider Members

        bool IKeyTipProvider.Activate( )
        {
            // Activation commits the tickmark's value straight to the gauge tool, and the method
            // always returns true.
            this.tool.Value = this.tickmark.Value;
            return true;
        }

        bool IKeyTipProvider.Equals( IKeyTipProvider provider )
        {
            if ( null == provider )
                return false;

            if ( this == provider )
                return true;

            if ( this.GetType( ) != provider.GetType( ) )
                return false;

            NumericGaugeTickmarkKeyTipProvider other = (NumericGaugeTickmarkKeyTipProvider)provider;
            // Identity is the tool, wedge and tickmark instance; the cached index is derived from
            // these and is not compared.
            return this.tool == other.tool
                && this.wedgeIndex == other.wedgeIndex
                && this.tickmark == other.tickmark;
        }

        IKeyTipContainer IKeyTipProvider.GetContainer( )
        {
            return null;
        }

        ContentAlignment IKeyTipProvider.Alignment
        {
            get { return ContentAlignment.MiddleCenter; }
        }

        string IKeyTipProvider.AutoGeneratePrefix
        {
            get { return null; }
        }

        string IKeyTipProvider.Caption
        {
            // The caption is the tickmark's zero-based position, so the third tickmark in the
            // collection shows "2".
            get { return this.index.ToString( ); }
        }

        bool IKeyTipProvider.DeactivateParentContainersOnActivate
        {
            get { return false; }
        }

        bool IKeyTipProvider.IsEnabled
        {
            get { return this.tool.EnabledResolved; }
        }

        bool IKeyTipProvider.IsVisible
        {
            get { return this.tool.Visible; }
        }

        string IKeyTipProvider.KeyTipValue
        {
            get
            {
                string keyTip = this.tickmark.KeyTip;
                // An empty key tip is turned into null, so unset and empty look the same to the
                // caller.
                return string.IsNullOrEmpty( keyTip ) ? null : keyTip;
            }
        }

        Point IKeyTipProvider.Location
        {
            get
            {
                UltraRadialMenu radialMenu = this.tool.RadialMenu;
                GraphicsPathMenuMetrics metrics = radialMenu.MenuSettings.Metrics;
                // The tool's tickmark values go into the wedge metrics alongside the span, and
                // GetTickmarkMetrics then picks this tickmark's layout by its cached index.
                int[] wedgeValues = RadialMenuUtilities.GetTickMarkValues( this.tool );
                MenuMetrics<GraphicsPathBuilder>.WedgeMetrics wedgeMetrics = metrics.GetWedgeMetrics( this.wedgeSpanInfo, wedgeValues );

                MenuMetrics<GraphicsPathBuilder>.WedgeMetrics.TickmarkMetrics tmMetrics = wedgeMetrics.NumericGaugeMetrics.GetTickmarkMetrics( this.index );
                RectangleF containerRect = metrics.MenuRect;

                // Uses the tickmark's starting angle rather than a centre angle, so the tip sits
                // where that tickmark begins.
                double angleInRadians = tmMetrics.StartingAngleInRadians;
                // Since the size of the form is smaller than the menu size, the point on the ellipse
                // is determined from the menu rect.
                Point point = Point.Ceiling( WedgeMetricsUtilities.GetPointOnEllipse( containerRect, angleInRadians ) );

                // The ellipse point is in the menu form's client coordinates; converting it to
                // screen coordinates places the tip correctly wherever the form is.
                point = radialMenu.RadialMenuForm.PointToScreen( point );
                return point;
            }

        }

        char IKeyTipProvider.Mnemonic
        {
            get { return '\0'; }
        }


        System.Windows.Forms.Control IKeyTipProvider.OwningControl
        {
            get { return this.tool.RadialMenu.RadialMenuForm; }
        }

        #endregion // IKeyTipProvider Members
    }
}
