#region Using directives
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Windows.Forms;
using Infragistics.Shared;
using Infragistics.Win.UltraWinTabControl;
using Infragistics.Win;
using Infragistics.Win.Misc;
using Infragistics.Samples.CreationFilters;
using Infragistics.Samples.Utilities;
#endregion


namespace Infragistics.Samples.CreationFilters
{
	/// <summary>
	/// Creation filter that draws an embedded button in an ImageAndTextUIElement
	/// </summary>
	public class EmbeddedButtonCreationFilter : IUIElementCreationFilter
	{
		/// <summary>
		/// Always return False since we aren't manipulating the
		/// creation of the child elements
		/// </summary>
		/// <param name="parent">Parent element in question</param>
		/// <returns></returns>
		public bool BeforeCreateChildElements(Infragistics.Win.UIElement parent)
		{
			// Returning false lets the default child elements be created. The button is then added
			// to them afterwards.
			return false;
		}

		/// <summary>
		/// This runs for every element whose children were built, but only an ImageAndTextUIElement
		/// gets a button. The button is inset 2 pixels from the left and 1 from the top and bottom,
		/// and is one sixth as wide. An inner area of 120 x 20 gives a 20 x 18 button. It is added
		/// after the default children.
		/// </summary>
		public void AfterCreateChildElements(Infragistics.Win.UIElement parent)
		{
			// Verify the element is an ImageAndTextUIElement
			if ( parent is Win.ImageAndTextUIElement )
			{
				// Create a button element
				ButtonUIElement button = new ButtonUIElement(parent);
				
				// Set its text
				((Infragistics.Win.ButtonWithTextUIElementBase)button).Text = DrawFiltersAndCreationFilters_CSharp.Strings.ClickMe;

				// Set its bounding rectangle
				button.Rect = new Rectangle( parent.RectInsideBorders.Left + 2, 
								parent.RectInsideBorders.Top + 1, 
								parent.RectInsideBorders.Width / 6, 
								parent.RectInsideBorders.Height - 2 );

				// Add our event handler, so we can detect when it is clicked, in a press-release fashion
				((Infragistics.Win.ButtonUIElementBase)button).ElementClick += new UIElementEventHandler(OnEmbeddedButtonClicked);

				// Add the button as a child of the element
				parent.ChildElements.Add(button);	
			}
		}

		// Embedded button clicked event
		/// <summary>
		/// Occurs when the embedded button is clicked
		/// </summary>
		public event Infragistics.Win.UIElementEventHandler EmbeddedButtonClicked;

		// Embedded button clicked handler
		/// <summary>
		/// Raises the EmbeddedButtonClicked event
		/// </summary>
		protected virtual void OnEmbeddedButtonClicked(object sender, UIElementEventArgs e)
		{
			// Raising the event when the embedded button is clicked
			if(EmbeddedButtonClicked != null)
				EmbeddedButtonClicked(sender, e);
		}
	}
}
