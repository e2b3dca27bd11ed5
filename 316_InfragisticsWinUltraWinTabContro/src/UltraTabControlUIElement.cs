using System;
using System.Windows.Forms;
using System.Drawing;

using Infragistics.Win;
using Infragistics.Win.UltraWinTabs;
using Infragistics.Win.AppStyling;

namespace Infragistics.Win.UltraWinTabControl
{
    #region UltraTabControlUIElement Class

	/// <summary>
	/// Ui Element
	/// </summary>
    public class UltraTabControlUIElement : ControlUIElementBase
	{
		#region Private Variables

        private UltraTabControlBase				tabControl				= null;
		private NotePageEarMarkUIElement leftEarMarkUIElement;
		private NotePageEarMarkUIElement rightEarMarkUIElement;

		private WizardNavigationUIElement		wizardUIElement			= null;
        private TabPageNumberUIElement			pageNumberElement		= null;
        private UIElement						tabAreaUIElement		= null;
        private TabPageAreaUIElement			tabPageAreaUIElement	= null;
        
		#endregion // Private Variables

		#region Constructor

		/// <summary>
		/// Initializes a new <see cref="UltraTabControlUIElement"/>
		/// </summary>
		public UltraTabControlUIElement( UltraTabControlBase tabControl ) : base( tabControl, tabControl, true ) 
		{
            this.tabControl = tabControl;
		}
		#endregion // Constructor

		#region Base Class Overrides

        #region BorderStyle

        /// <summary>
		/// An optional abstract get-only property that returns the <see cref="UIElementBorderStyle"/> for the element.
		/// </summary>
		public override UIElementBorderStyle BorderStyle
		{
			get
			{
                // NotePage uses a raised border and VisualStudio2005 a solid one; every other
                // style, including NotePageFlat, has no border.
                if (this.tabControl.StyleResolved == UltraTabControlStyle.NotePage)
                    return UIElementBorderStyle.Raised;
                else if (this.tabControl.StyleResolved == UltraTabControlStyle.VisualStudio2005)
                    return UIElementBorderStyle.Solid;
                else
				    return UIElementBorderStyle.None;
			}	
		}

		#endregion // BorderStyle

		#region CurrentState

		/// <summary>
		/// Returns current state flags
		/// </summary>
		protected override long CurrentState
		{
			// The control's state flags are passed on unchanged as the element state.
			get { return (long)this.tabControl.CurrentState; }
		}

		#endregion // CurrentState

        #region DrawBackColor

        /// <summary>
        /// Called before the element's border if the element doesn't DrawDefaultBackColorBehavior/
        /// </summary>
        /// <param name="drawParams">The drawing parameters</param>
        protected override void DrawBackColor(ref UIElementDrawParams drawParams)
        {
            // When a page area child exists, the background is left to that element and not
            // painted here as well.
            if (this.GetDescendant(typeof(TabPageAreaUIElement)) as TabPageAreaUIElement == null)
                base.DrawBackColor(ref drawParams);
        }

        #endregion // DrawBackColor

        #region DrawImageBackground

        /// <summary>
        /// Called before the element's border if the element doesn't use element level border and uses appearance level DrawBackColor.
        /// </summary>
        /// <param name="drawParams">The drawing parameters</param>
        protected override void DrawImageBackground(ref UIElementDrawParams drawParams)
        {
            // Same rule as the back color: the image background is drawn only when there is no
            // page area child.
            if (this.GetDescendant(typeof(TabPageAreaUIElement)) as TabPageAreaUIElement == null)
                base.DrawImageBackground(ref drawParams);
        }

        #endregion // DrawImageBackground

        #region InitAppearance

        /// <summary>
		/// Initializes and appearance object with the current settings for this UI element.
		/// </summary>
		/// <param name="appearance">The appearance object to fill in.</param>
		/// <param name="requestedProps">Flags indicating which properties should be resolved.</param>
		protected override void InitAppearance(ref AppearanceData appearance, ref AppearancePropFlags requestedProps)
		{
            // Don't resolve the appearance while disposing
            if (this.tabControl.Disposing == false && this.tabControl.IsDisposed == false)
            {
                // These flags are cleared so the client area resolution does not supply image
                // alignment or fore colors for this element.
                requestedProps &= ~(AppearancePropFlags.ImageHAlign | AppearancePropFlags.ImageVAlign |
                    AppearancePropFlags.ForeColor | AppearancePropFlags.ForeColorDisabled);

                // Make sure AlphaLevel is not reset to default. Since we want to 
                // have control over what areas of the tab control we stylize using
                // theme, we will still leave this alpha level to 0 and not reset it.
                requestedProps &= ~AppearancePropFlags.AlphaLevel;

                this.tabControl.ResolveClientAreaAppearance(ref appearance, ref requestedProps);
            }

			// Runs even while disposing, so whatever flags are still requested are resolved by the
			// base class.
			base.InitAppearance(ref appearance,  ref requestedProps);

            }
		#endregion // InitAppearance

        #region KeyActionMappings

        /// <summary>
        /// Returns the KeyActionMappings collection to use for obtaining
        /// registered user Action.
        /// </summary>
        protected override KeyActionMappingsBase KeyActionMappings
        {
            get
            {
                return tabControl.KeyActionMappings;
            }
        }

        #endregion // KeyActionMappings

		#region OnPreMouseDown

		/// <summary>
		/// Called when the left mouse button is pressed. This method will not be called if the message has already been handled by another element.
		/// </summary>
		/// <param name="msgInfo">The <see cref="MouseMessageInfo"/> object associated with the message.</param>
		/// <returns>True if the mouse action has been handled</returns>
		protected override bool OnPreMouseDown(ref MouseMessageInfo msgInfo)
		{
            UIElement el = this.ElementFromPoint( new Point( msgInfo.X, msgInfo.Y ) );
            if ( el != null )
            {
                // If this control does not have focus, then first give focus to the
                // control, before processing the mouse down.
                //
                if (msgInfo.Buttons != MouseButtons.Right)
                {
                    // Focus is taken only when the pressed element belongs to a tab; clicks on the
                    // page area or other children pass through untouched.
                    UltraTab tab = el.GetContext(typeof(UltraTab), true) as UltraTab;
                    if (tab != null && this.tabControl.Enabled &&
                        !tabControl.Focused)
                    {
                        // If focus cannot be moved to the control, the click is reported as
                        // handled so the tab under the cursor is not processed without focus.
                        if (!this.tabControl.InternalSetFocus())
                            return true;

                        // Outside design mode the click is also swallowed when focus did not end
                        // up inside the control after the focus call.
                        if (!this.tabControl.ContainsFocus
                            && !this.tabControl.IsDesignMode)
                            return true;
                    }
                }
            }

			// Returning false lets normal mouse-down processing continue.
			return false;
		}

		#endregion // OnPreMouseDown

		#region PerformKeyAction

        /// <summary>
        /// Performs an action based on supplied action code.
        /// </summary>
        /// <param name="actionCode">Action code specifying the action to invoke.</param>
        /// <param name="shiftKeyDown">If true then shift key is currently depressed.</param>
        /// <param name="ctlKeyDown">If true then control key is currently depressed.</param>
        /// <returns>True if the action was performed.</returns>
        protected override bool PerformKeyAction(Enum actionCode, bool shiftKeyDown, bool ctlKeyDown)
        {
            // The action code must be an UltraTabControlAction; any other enum type makes this
            // cast throw.
            return tabControl.PerformAction((UltraTabControlAction)actionCode);
        }

		#endregion // PerformKeyAction

		#region PositionChildElements

		/// <summary>
		/// Method that causes <b>ChildElements</b> to be created and then allows them to be positioned. It is called when this element's ChildElementsDirty flag is true, which is set when the element is first created, when the <b>Rect</b> changes, or when the DirtyChildElements method is invoked. Do not call it directly, use the <b>GetDescendant</b> method to retrieve any child elements.
		/// </summary>
		protected override void PositionChildElements()
		{ 
			// While the control is being disposed, layout is skipped and the previous children
			// stay as they are.
			if ( this.tabControl.IsDisposed || this.tabControl.Disposing  )
				return;

			// Children are rebuilt on every layout pass. The lazy properties below reuse the
			// cached elements and only create new ones once the old ones are disposed.
			this.ChildElements.Clear( );

            Rectangle interiorRect = this.RectInsideBorders;
            Rectangle childRect = interiorRect;
   
            //Check the style of tabControl
            switch ( this.tabControl.StyleResolved )
            {
                case UltraTabControlStyle.Wizard:

                    // The wizard navigation element is added only in design mode, so at run time
                    // the Wizard style has no child elements here.
                    if ( this.tabControl.IsDesignMode )
                    {
                        const int minButtonWidth    = 84;
                        // Room for two ear images beside the buttons. For example, with an ear
                        // image 10 wide the element is 84 + 20 = 104 wide, anchored to the top
                        // right.
                        int       buttonInSpaceSpace= 2 * TabControl.NotePageEarMarkTopRight.Size.Width;

                        childRect.Width		        = minButtonWidth + buttonInSpaceSpace;  
                        childRect.Height            = 15;
                        childRect.Y					= interiorRect.Y;
                        // Anchored to the top right corner of the interior, 15 pixels high.
                        childRect.X					= interiorRect.Right - childRect.Width; 

                        this.WizardUIElement.Rect   = childRect;
                        this.ChildElements.Add( this.WizardUIElement );
                    }

                    break;

                case UltraTabControlStyle.NotePage:
                case Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.NotePageFlat:

                    // draw pagenumber
                    if ( this.tabControl.IsDesignMode )
                    {
                        childRect.Width			= 84;
                        childRect.Height		= 15;
                        childRect.Y				= interiorRect.Y;
                        childRect.X				= interiorRect.Right - childRect.Width;

                        this.PageNumberElement.Rect = childRect;
                        this.ChildElements.Add( this.PageNumberElement );
                    }

                    // Ear markers appear only when the control has at least one tab.
                    if ( this.tabControl.Tabs.Count > 0 )
                    {
                        // draw ears
                        // draw left ear if we are not at the first visble tab. Ensure only the first tab shows the ear
                        if ( this.tabControl.SelectedTab != null || this.tabControl.IsDesignMode )
                        if ( this.tabControl.SelectedTab != null )
                        if ( this.tabControl.IsDesignMode && this.tabControl is UltraTabControl || this.tabControl.SelectedTab != this.tabControl.VisibleTabs.FirstSelectableTab)
                        {
                            // Start again from the interior rectangle, because the page number
                            // branch above may already have moved childRect to the right edge.
                            childRect = interiorRect;
                            childRect.Size = TabControl.NotePageEarMarkTopLeft.Size;
                            childRect.Size = this.AdjustForTouchMode( childRect.Size );
                            this.LeftEarMarkUIElement.Rect = childRect;
                            this.ChildElements.Add( this.LeftEarMarkUIElement );
                        }

                        // draw right ear if we are not at the last visible tab. Ensure only the last tab shows the ear
                        if ( this.tabControl.SelectedTab == null || this.tabControl.SelectedTab != this.tabControl.VisibleTabs.LastSelectableTab )
                        {
                            childRect.Size				= TabControl.NotePageEarMarkTopRight.Size;
                            childRect.Size              = this.AdjustForTouchMode( childRect.Size );
                            // Position is set again explicitly because childRect may still hold
                            // the left ear's location.
                            childRect.Y					= interiorRect.Y;
                            childRect.X					= interiorRect.Right - childRect.Width;
                            // If page number designer is shown, then offset the coordinates so the
                            // ear mark is drawn to the left of it and doesn't get overlapped by it.
                            //
                            if ( this.tabControl.IsDesignMode )
                                childRect.Offset( -86, 0 );

                            this.RightEarMarkUIElement.Rect = childRect;
                            this.ChildElements.Add( this.RightEarMarkUIElement );
                        }
                    }
                    break;


                default:
                    Rectangle clientRect = interiorRect;
                    Rectangle tabHeaderAreaRect = this.tabControl.TabHeaderAreaRect;

                    // Only adjust for the borders if we're actually displaying the tabs
                    // in a place that would overlap the borders - i.e. skip it if there
                    // are no visible tabs
                    //
                    if ( this.tabControl.Tabs.VisibleTabsCount > 0 )
                    {
                        System.Windows.Forms.Border3DSide borderSides = this.TabPageAreaUIElement.BorderSides;
                        // The top border width is used as the overlap for every orientation,
                        // including left, right and bottom tabs.
                        int shadowWidth = this.TabPageAreaUIElement.GetBorderWidths( this.TabPageAreaUIElement.BorderStyle, Border3DSide.Top ).Top;
                        // Since the borders are available on all four sides we need to
                        // adjust the page area depending on where the tabs are oriented.
                        //
                        switch ( this.tabControl.TabOrientation )
                        {
                            case Infragistics.Win.UltraWinTabs.TabOrientation.BottomLeft:
                            case Infragistics.Win.UltraWinTabs.TabOrientation.BottomRight:
                                // The page area shrinks by the header size minus the top border
                                // width, so it overlaps the header strip by that border. For
                                // example, a 20 high header with a 2 pixel border removes 18
                                // pixels.
                                clientRect.Height -= tabHeaderAreaRect.Height - shadowWidth;
                                break;
                            case Infragistics.Win.UltraWinTabs.TabOrientation.LeftTop:
                            case Infragistics.Win.UltraWinTabs.TabOrientation.LeftBottom:
                            {
                                clientRect.Width -= tabHeaderAreaRect.Width - shadowWidth;
                                // With tabs on the left, the page area also starts after the
                                // header strip, less the overlap.
                                clientRect.X     += tabHeaderAreaRect.Width - shadowWidth;
                                break;
                            }
                            case Infragistics.Win.UltraWinTabs.TabOrientation.RightTop:
                            case Infragistics.Win.UltraWinTabs.TabOrientation.RightBottom:
                            {
                                clientRect.Width -= tabHeaderAreaRect.Width - shadowWidth;
                                break;
                            }
                            case Infragistics.Win.UltraWinTabs.TabOrientation.TopLeft:
                            case Infragistics.Win.UltraWinTabs.TabOrientation.TopRight:
                            default:
                                clientRect.Height -= tabHeaderAreaRect.Height - shadowWidth;
                                // With tabs on the top, the page area moves down below the header,
                                // less the overlap; the height shrinks by the same amount so the
                                // bottom edge stays put.
                                clientRect.Y      += tabHeaderAreaRect.Height - shadowWidth;
                                break;
                        }
                    }

                    TabPageAreaUIElement.Rect = clientRect;
                    this.ChildElements.Add( TabPageAreaUIElement );

                    // The header strip keeps the rectangle the control computed and is added after
                    // the page area, so it comes later in the child list where the two overlap.
                    TabAreaUIElement.Rect = tabHeaderAreaRect;
                    this.ChildElements.Add( TabAreaUIElement );

                    break;
            }

        }


		#endregion // PositionChildElements

		#endregion // Base Class Overrides

        #region RightToLeft

        /// <summary>
        /// Identifies if the ui element should use right to left display
        /// </summary>
        public override RightToLeft RightToLeft
        {
            get
            {
                return this.Control.RightToLeft;
            }
        }

        #endregion //RightToLeft

        #region UIRole

        /// <summary>
        /// Returns the UIRole that controls the look generated by this element.
        /// </summary>
        public override Infragistics.Win.AppStyling.UIRole UIRole
        {
            get { return StyleUtils.GetMainRole(this.TabControl); }
        }

        #endregion //UIRole

		#region Private Properties

        /// <summary>
        /// Accesses the tabControl's UltraTab Control
        /// </summary>
        public UltraTabControlBase TabControl
        {
            get { return this.tabControl; }
        }

        private NotePageEarMarkUIElement LeftEarMarkUIElement
        {
            get
            {
                // A new element is created only when none exists or the cached one has been
                // disposed. The image is set on every access so it follows the current
                // right-to-left setting.
                if (this.leftEarMarkUIElement == null || this.leftEarMarkUIElement.Disposed)
                    this.leftEarMarkUIElement = new NotePageEarMarkUIElement(this, this.tabControl, true);

                // In right-to-left layout the left and right ear images are swapped, so the
                // markers appear mirrored.
                if (!this.RightToLeftResolved)
                    this.leftEarMarkUIElement.Image = this.tabControl.NotePageEarMarkTopLeft;
                else
                    this.leftEarMarkUIElement.Image = this.tabControl.NotePageEarMarkTopRight;

                return this.leftEarMarkUIElement;
            }
        }

		private NotePageEarMarkUIElement RightEarMarkUIElement
		{
            get
            {
                if (this.rightEarMarkUIElement == null || this.rightEarMarkUIElement.Disposed)
                    this.rightEarMarkUIElement = new NotePageEarMarkUIElement(this, this.tabControl, false);

                if (!this.RightToLeftResolved)
                    this.rightEarMarkUIElement.Image = this.tabControl.NotePageEarMarkTopRight;
                else
                    this.rightEarMarkUIElement.Image = this.tabControl.NotePageEarMarkTopLeft;

                return this.rightEarMarkUIElement;
            }
        }

        private UIElement TabAreaUIElement
        {
            get
            {
                // The header element comes from the tab manager, so its concrete type depends on
                // that manager.
                if (this.tabAreaUIElement == null || this.tabAreaUIElement.Disposed)
                    this.tabAreaUIElement = this.tabControl.TabManager.CreateTabAreaUIElement(this);

                return this.tabAreaUIElement;
            }
        }

        private TabPageAreaUIElement TabPageAreaUIElement
        {
            get
            {
                if (this.tabPageAreaUIElement == null || this.tabPageAreaUIElement.Disposed)
                    this.tabPageAreaUIElement = new TabPageAreaUIElement(this, this.tabControl);

                return this.tabPageAreaUIElement;
            }
        }
        
		private TabPageNumberUIElement PageNumberElement
		{
            get
            {
                if (this.pageNumberElement == null || this.pageNumberElement.Disposed)
                    this.pageNumberElement = new TabPageNumberUIElement(this, this.tabControl);

                return this.pageNumberElement;
            }
        }

        private WizardNavigationUIElement WizardUIElement
        {
            get
            {
                if (this.wizardUIElement == null || this.wizardUIElement.Disposed)
                    this.wizardUIElement = new WizardNavigationUIElement(this, this.tabControl);

                return this.wizardUIElement;
            }
        }
        #endregion // Private Properties
	}
	#endregion // UltraTabControlUIElement Class
}
