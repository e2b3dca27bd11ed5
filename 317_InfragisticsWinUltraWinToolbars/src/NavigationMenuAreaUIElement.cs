using System;
using Infragistics.Win.UIAutomation;
using System.Windows.Forms;
using Infragistics.Shared;

namespace Infragistics.Win.UltraWinToolbars
{

    #region NavigationMenuAreaUIElement
    /// <summary>
    /// UIElement for the NavigationMenu ToolArea.
    /// </summary>


    public class NavigationMenuAreaUIElement : MenuItemAreaUIElement
	{
		#region Private Members

		private NavigationMenu toolArea;

		#endregion // Private Members

		#region Constructor

		/// <summary>
		/// toolArea must be non-null and have an ApplicationMenu2010. Both are dereferenced before
		/// the body runs.
		/// </summary>
		internal NavigationMenuAreaUIElement(UIElement parent, NavigationMenu toolArea)
			: base(parent, toolArea.ApplicationMenu2010.MenuAgent)
		{
			this.toolArea = toolArea;
			// Makes the NavigationMenu the element's context. GetContext in UIAutomationProvider
			// depends on this being set.
			this.PrimaryContext = toolArea;
		}

		#endregion  // Constructor

		#region Base Class Overrides

		#region UIAutomationProvider

		/// <summary>
		/// Returns the UI Automation Provider for this element.
		/// </summary>
		public override System.Windows.Automation.Provider.IRawElementProviderFragment UIAutomationProvider
		{
			get
			{
				// Automation comes from the back-stage menu agent, while layout uses the MenuAgent
				// passed to the base constructor. This keeps accessibility clients pointed at the
				// back-stage menu as a whole.
				IProvideUIAutomation _uiAutomationProvider
					= (this.GetContext() as NavigationMenu).ApplicationMenu2010
															.BackStageMenuAgent;

				// Uses the null-conditional operator, so if the back-stage menu agent is null no
				// automation provider is returned. The cast on the context is not null-checked.
				// This means the element's context must be a NavigationMenu, or reading this
				// property throws.
				return _uiAutomationProvider?.UIAutomationProvider;
			}
		}

		#endregion UIAutomationProvider

		#region BorderSides

		/// <summary>
		/// Indicates the sides of the element that will have a visible border painted.
		/// </summary>
		public override Border3DSide BorderSides
		{
			get
			{
				return this.toolArea.BorderSides;
			}
		}

		#endregion // BorderSides

		#region BorderStyle

		/// <summary>
		/// Returns the border style for the object
		/// </summary>
		public override UIElementBorderStyle BorderStyle
		{
			get
			{
				return this.toolArea.BorderStyle;
			}
		}

		#endregion // BorderStyle
		
		#region DrawBackColor

		/// <summary>
		/// Overridden. Draws the background of the element 
		/// </summary>
		/// <param name="drawParams">Type: <see cref="Infragistics.Win.UIElement"/></param>
		protected override void DrawBackColor(ref UIElementDrawParams drawParams)
		{
			// Call the base method to perform the default handling for drawing the MenuAreaUIElement
			base.DrawBackColor(ref drawParams);

			// Draw the curved edge around the backstage menu - which is what got
			// left behind when we didn't draw the BorderSides
			if (this.toolArea.ApplicationMenu2010.DisplayStyleResolved == ApplicationMenu2010DisplayStyle.Office2010)
			{
				// The curved edge is drawn after the base background, so it paints over it. It
				// uses the resolved border color and appears only in the Office2010 display style.
				NavigationMenu.DrawCurvedEdge(ref drawParams, this.Rect, drawParams.AppearanceData.BorderColor);
			}
		}
		#endregion  // DrawBackColor

		#region InitAppearance

		/// <summary>
		/// Resolves the tool area's UIRole appearance
		/// </summary>
		/// <param name="appearance">Type: <see cref="Infragistics.Win.AppearanceData"/></param>
		/// <param name="requestedProps">Type: <see cref="Infragistics.Win.AppearancePropFlags"/></param>
		protected override void InitAppearance(ref AppearanceData appearance,
												ref AppearancePropFlags requestedProps)
		{
			// Use the overload of ResolveAppearance that takes the UIRole since we may need the Role in it
			
			this.toolArea.ResolveAppearance(this.toolArea.UIRole, ref appearance, ref requestedProps);
		}
		#endregion // InitAppearance

		#region PositionChildElements

		/// <summary>
		/// Calls  PositionMenuItems to position the child elements of the ToolbarMenuArea element's ChildElements collection
		/// </summary>
		protected override void PositionChildElements()
		{
			MenuAgentBase menuAgent = this.toolArea.ApplicationMenu2010.MenuAgent;
			// Layout starts at the first item index for the agent's default context. Items before
			// that index are not positioned by this element.
			this.PositionMenuItems(menuAgent.MenuItems, menuAgent.GetFirstItemIndex(menuAgent.DefaultContext));
		}
		#endregion // PositionChildElements

		#region UIRole

		/// <summary>
		/// Gets the UIRole for this element
		/// </summary>
		public override Infragistics.Win.AppStyling.UIRole UIRole
		{
			get
			{
				return this.toolArea.UIRole;
			}
		} 
		#endregion UIRole


		#endregion // Base Class Overrides

		#region Internal methods

		/// <summary>
		/// Exposes the protected SetParent so the owning code can re-parent this element without
		/// re-creating it.
		/// </summary>
		internal void SetParentInternal(UIElement parent)
		{
			this.SetParent(parent);
		}

		#endregion // Internal Methods
	}

	#endregion // NavigationMenuAreaUIElement
}
