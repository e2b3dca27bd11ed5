using System.Linq;

using Microsoft.VisualStudio.DesignTools.Extensibility;
using Microsoft.VisualStudio.DesignTools.Extensibility.Model;
using System.Windows;

namespace Infragistics.Windows.Design.Ribbon
{
	/// <summary>
	/// Runs when the ribbon is first placed in the designer, giving it its top-docked layout and
	/// its required child objects.
	/// </summary>
	public class XamRibbonDefaultInitializer : DefaultInitializer
	{
		public override void InitializeDefaults(ModelItem item)
		{			
			// NOTE: if a margin is not specified the ribbon will be positioned with a gap from the origin of the container in which
			//       it is created.

			DesignTimeUtilities.SetPropValueHelper(item.Properties["Margin"], new Thickness(0));

			// Together with the zero margin, this makes the ribbon span the full width of its
			// container from the top-left corner.
			DesignTimeUtilities.SetPropValueHelper(item.Properties["HorizontalAlignment"], HorizontalAlignment.Stretch);

			// the actual height needs to be 144 since the tabs extend above the bounding border
			Size defaultSize = new Size(280, 144);
			
			// No Width is set: a fixed width would override the stretch alignment and center the
			// ribbon at that width.
			
			DesignTimeUtilities.SetPropValueHelper(item.Properties["Height"], defaultSize.Height);					

			// Force the instances to be created so that the child ribbon items collections are not added to the property
			// before the instance of the object has actually been created.
			DesignTimeUtilities.SetPropValueHelper(item.Properties["ApplicationMenu"], ModelFactory.CreateItem(item.Context, DesignMetadataHelper.ApplicationMenuType));

			// Set after the size properties, like the application menu, so both child objects
			// exist before any ribbon items are added to them.
			DesignTimeUtilities.SetPropValueHelper(item.Properties["QuickAccessToolbar"], ModelFactory.CreateItem(item.Context, DesignMetadataHelper.QuickAccessToolbarType));
		}
	}
}
