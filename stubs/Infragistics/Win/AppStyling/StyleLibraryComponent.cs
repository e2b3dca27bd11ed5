// Stand-in for the vendor control library (not its code): a component that holds a style library for the controls of its container.
using System.ComponentModel;

namespace Infragistics.Win.AppStyling
{
    public class StyleLibraryComponent : Component
    {
        public StyleLibraryComponent()
        {
        }

        public StyleLibraryComponent(IContainer container)
        {
            if (container != null)
                container.Add(this);
        }

        /// <summary>Whether the library is loaded when its control loads; keeps what is set.</summary>
        public DefaultableBoolean LoadStyleOnControlLoad { get; set; }
    }
}
