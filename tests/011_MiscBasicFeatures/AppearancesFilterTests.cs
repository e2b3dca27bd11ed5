/*
 * Checks that AppearancesFilter exposes, from the wrapped object, only Settings.Look and not its
 * string or object properties. GetPropertyOwner must hand back the wrapped instance, so edits made
 * through a property grid reach it. A type with no appearance property, like Plain, yields an
 * empty collection rather than null.
 */
using System.ComponentModel;
using System.Linq;
using Infragistics.Win;
using MiscBasicFeatures;
using Xunit;

namespace MiscBasicFeatures.Tests
{
    public class AppearancesFilterTests
    {
        public class Settings
        {
            public AppearanceBase Look { get; set; }
            public string Name { get; set; }
            public object Tag { get; set; }
        }

        public class Plain
        {
            public int Count { get; set; }
        }

        [Fact]
        public void GetProperties_KeepsOnlyAppearanceProperties_AndEditsReachTheWrappedObject()
        {
            var settings = new Settings();
            var filter = new AppearancesFilter(settings);

            PropertyDescriptorCollection props = filter.GetProperties();

            Assert.Equal(new[] { "Look" }, props.Cast<PropertyDescriptor>().Select(p => p.Name));
            Assert.Same(settings, filter.GetPropertyOwner(props[0]));
        }

        [Fact]
        public void GetProperties_WithNoAppearanceProperty_IsEmptyNotNull()
        {
            // Calls the overload that takes an attribute filter, here with an empty array.
            PropertyDescriptorCollection props = new AppearancesFilter(new Plain()).GetProperties(new System.Attribute[0]);

            Assert.NotNull(props);
            Assert.Empty(props);
        }
    }
}
