using System;
using System.Drawing;
using System.Windows.Forms;

using Infragistics.Shared;
using Infragistics.Win.KeyTips;
using Infragistics.Win.UltraWinRadialMenu.Internal;
using Infragistics.Win.UltraWinRadialMenu.Shared;

namespace Infragistics.Win.UltraWinRadialMenu
{
	/// <summary>
	/// Hosts the radial menu's UI element tree and sizes itself to the menu settings, so the owning
	/// UltraRadialMenu must be set before the first layout.
	/// </summary>
	internal class UltraRadialMenuControl : Infragistics.Win.UltraControlBase, IUltraRadialMenuForm
	{
		#region Member Variables

		/// <summary>
		/// Keys into the inherited Events list; nothing in this class adds handlers under them, so
		/// the raise methods do nothing unless handlers are stored under these keys.
		/// </summary>
		private static readonly object EVENT_MOUSEENTERELEMENT = new object( );
		private static readonly object EVENT_MOUSELEAVEELEMENT = new object( );

		private UltraRadialMenuFormUIElement controlUIElement;

        private UltraRadialMenu radialMenu;
		#endregion // Member Variables

		#region Constructor

		/// <summary>
		/// The menu is stored without a null check, and SetBoundsCore reads it on every resize, so
		/// a null menu fails at the first bounds change.
		/// </summary>
		internal UltraRadialMenuControl( UltraRadialMenu radialMenu )
		{
            this.radialMenu = radialMenu;
		}
		#endregion

		#region Properties

        	public UltraRadialMenu RadialMenu
        	{
            		get
            		{
                		return this.radialMenu;
            		}
        	}

		public UltraRadialMenuFormUIElement UIElement
		{
			get
			{
				// The cast holds because the ControlUIElement getter only ever creates an
				// UltraRadialMenuFormUIElement.
				return (UltraRadialMenuFormUIElement)this.ControlUIElement;
			}
		}

		#endregion Properties

		#region Base Overrides

		#region Control Element
		protected override ControlUIElementBase ControlUIElement
		{
			get
			{
				// The element is created lazily on first access and then reused for the control's
				// lifetime.
				if ( this.controlUIElement == null )
				{
					this.controlUIElement = new UltraRadialMenuFormUIElement( this );
				}

				return this.controlUIElement;
			}
		}
		#endregion //Control Element

        #region OnMouseEnterElement

        /// <summary>
        /// Called when the mouse enters an element.
        /// </summary>
        /// <param name="e">Element event arguments.</param>
        protected override void OnMouseEnterElement(UIElementEventArgs e)
        {
            // Handlers are looked up on each call, so adding or removing one takes effect on the
            // next mouse enter.
            Infragistics.Win.UIElementEventHandler eventHandler = (Infragistics.Win.UIElementEventHandler)this.Events[EVENT_MOUSEENTERELEMENT];
            if (eventHandler != null)
            {
                eventHandler(this, e);
            }
        }
        #endregion

        #region OnMouseLeaveElement

        /// <summary>
        /// Called when the mouse leaves an element.
        /// </summary>
        /// <param name="e">Element event arguments.</param>
        protected override void OnMouseLeaveElement(UIElementEventArgs e)
        {
            Infragistics.Win.UIElementEventHandler eventHandler = (Infragistics.Win.UIElementEventHandler)this.Events[EVENT_MOUSELEAVEELEMENT];
            if (eventHandler != null)
            {
                eventHandler(this, e);
            }
        }
        #endregion

        #region OnMouseMove
        /// <summary>
        /// Called when the mouse has moved.
        /// </summary>
        /// <param name="e"><see cref="System.Windows.Forms.MouseEventArgs"/> that contains
        /// event data.</param>
        protected override void OnMouseMove(System.Windows.Forms.MouseEventArgs e)
        {
            base.OnMouseMove(e);
            // Every mouse move repaints the whole control so the hot-tracked wedge follows the
            // pointer.
            this.Invalidate();
        }
        #endregion //OnMouseMove

        #region OnMouseLeave

        /// <summary>
        /// Called when the mouse has left the control.
        /// </summary>
        /// <param name="e"><see cref="System.EventArgs"/> that contains event data.</param>
        protected override void OnMouseLeave(System.EventArgs e)
        {


            base.OnMouseLeave(e);

            // We need to get rid of the UI element that was highlighted.
            //
            this.Invalidate();
        }
        #endregion //OnMouseLeave

        #region SetBoundsCore

        /// <summary>
		/// Implemented by controls for parent and children to change their bounds.
		/// </summary>
		/// <param name="x">The new left.</param>
		/// <param name="y">The new top.</param>
		/// <param name="width">The new width.</param>
		/// <param name="height">The new height.</param>
		/// <param name="specified">A bitwise combination of the SetBoundsSpecified values (BoundsSpecified.X, BoundsSpecified.Y, BoundsSpecified.Width, or BoundsSpecified.Height) that specifies which bounds are being changed. All other bounds values will retain their current values.</param>
		protected override void SetBoundsCore( int x, int y, int width, int height, System.Windows.Forms.BoundsSpecified specified )
		{
            // Whatever size the caller asks for is replaced by the menu size, so the control can't
            // be resized apart from MenuSettings.Size; x, y and specified pass through unchanged.
            MenuSettings settings = this.RadialMenu.MenuSettings;

            // Set the exact width
            width = settings.Size.Width;
            height = settings.Size.Height;

			base.SetBoundsCore( x,y,width,height, specified );
		}
		#endregion //SetBoundsCore


		#endregion // Base Overrides

        #region SafeDirtyChildElements

        /// <summary>
        /// Safe call for dirty child elements
        /// </summary>
        /// <param name="invalidate"></param>
        public void SafeDirtyChildElements(bool invalidate)
        {
            // Checks the field rather than the property so that no element is created just to be
            // dirtied.
            if (this.controlUIElement != null)
                ((UIElement)this.controlUIElement).DirtyChildElements(invalidate);
        }

        #endregion //SafeDirtyChildElements

        #region IUltraRadialMenuForm Members

        /// <summary>
        /// Explicit implementations let the UI element raise the protected hover notifications
        /// through the interface.
        /// </summary>
        void IUltraRadialMenuForm.OnMouseEnterElement(UIElementEventArgs e)
        {
            this.OnMouseEnterElement( e );
        }

        void IUltraRadialMenuForm.OnMouseLeaveElement(UIElementEventArgs e)
        {
            this.OnMouseLeaveElement( e );
        }

        #endregion
    }
}
