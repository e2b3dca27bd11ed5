/*
 * Supplies the key-tip system with a key tip for a radial menu tool shown in a given wedge. The
 * tip is placed on the menu's outer ellipse at the wedge's centre angle. Activating it drills into
 * the tool when it offers a drill-down button and clicks it otherwise. The constructor stores the
 * tool and wedge index and builds the wedge span once. Caption, enabled and visible state, and
 * key-tip text are read from the tool each time they are queried.
 */
using System;

using Infragistics.Win.KeyTips;
using System.Drawing;
using Infragistics.Win.UltraWinRadialMenu.Internal;
using Infragistics.Win.UltraWinRadialMenu.Shared;
using System.Drawing.Drawing2D;

namespace Infragistics.Win.UltraWinRadialMenu
{
    class ToolKeyTipProvider : IKeyTipProvider
    {
        #region Private Vars

        private RadialMenuTool tool;
        private int wedgeIndex;
        private WedgeSpanInfo wedgeSpanInfo;

        #endregion // Private Vars

        #region Constructor

        internal ToolKeyTipProvider( RadialMenuTool tool, int wedgeIndex )
        {
            this.tool = tool;
            this.wedgeIndex = wedgeIndex;
            // Built once from the wedge index and the tool's resolved span, so Location does not
            // see a later change to the span.
            this.wedgeSpanInfo = new WedgeSpanInfo( wedgeIndex, tool.WedgeSpanResolved );
        }

        #endregion // Constructor
        #region IKeyTipProvider Members

        bool IKeyTipProvider.Activate( )
        {
            // A tool that shows a drill-down button drills down instead of being clicked; for
            // example, a list tool whose value list has at least one item drills down to its list.
            if ( this.tool.ShouldShowDrillDownButton( ) )
                this.tool.PerformDrillDown( true );
            else
                this.tool.PerformToolClick( );

            // Both branches report success, so the method always returns true.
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

            ToolKeyTipProvider other = (ToolKeyTipProvider)provider;
            // Identity is the tool instance plus the wedge index, so the same tool placed in two
            // wedges gives two distinct providers.
            return this.tool == other.tool
                && this.wedgeIndex == other.wedgeIndex;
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
            get { return this.tool.Text; }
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
                string keyTip = this.tool.KeyTip;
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
                // Tickmark values are passed with the span so the wedge metrics are computed the
                // same way as for the tickmark provider.
                int[] wedgeValues = RadialMenuUtilities.GetTickMarkValues( this.tool );
                MenuMetrics<GraphicsPathBuilder>.WedgeMetrics wedgeMetrics = metrics.GetWedgeMetrics( this.wedgeSpanInfo, wedgeValues );

                // Since the size of the form is smaller than the menu size, the point on the ellipse
                // is determined from the menu rect.
                RectangleF containerRect = metrics.MenuRect;

                // The wedge's centre angle places the tip midway along the wedge's arc.
                double angleInRadians = wedgeMetrics.GetCenterAngleInRadians( );
                Point point = Point.Ceiling( WedgeMetricsUtilities.GetPointOnEllipse( containerRect, angleInRadians ) );

                // The ellipse point is in the menu form's client coordinates and is converted to
                // screen coordinates for the tip.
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
