/*
 * Tests smaller design-time rules of several design assemblies: the SR string lookup each one
 * carries, a time zone converter, and the design-mode value providers, adorner, selection policy
 * and default initializers of the radial menu, ribbon and Gantt designers. Each test builds its
 * model items in a fresh EditingContext, so selection changes and published services are shared
 * only within that test. Protected calls non-public instance methods and rethrows the inner
 * exception, so the test sees the real failure instead of a reflection wrapper.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Reflection;
using Infragistics.Controls.Menus.XamRadialMenuDesign;
using Infragistics.Windows.Design.Ribbon.VS2010;
using Infragistics.Windows.Ribbon;
using Microsoft.VisualStudio.DesignTools.Extensibility;
using Microsoft.VisualStudio.DesignTools.Extensibility.Interaction;
using Microsoft.VisualStudio.DesignTools.Extensibility.Model;
using Microsoft.VisualStudio.DesignTools.Extensibility.Services;
using Xunit;
using RadialMenu = Infragistics.Controls.Menus.XamRadialMenuDesign.MetadataStore;
using Ribbon = Infragistics.Windows.Design.Ribbon.DesignMetadataHelper;

namespace Design.Tests
{
    public class DesignRulesTests
    {
        [Fact]
        public void Shared_SR_reads_the_strings_and_gives_null_for_an_unknown_name()
        {
            const string sr = "LordeDex.Controls.Interactions.XamSpellChecker.v20.2.Design";
            // This assembly's SR also resolves another control's string, the Gantt asset library
            // name, which comes back equal to its key.
            Assert.Equal("XamGanttAssetLibrary", Designer.Call(sr, "SR", "GetString", "XamGanttAssetLibrary"));
            Assert.Null(Designer.Call(sr, "SR", "GetString", "NoSuchName"));
        }

        [Fact]
        public void SR_fails_for_an_assembly_without_a_string_resource_location()
        {
            // The failure happens in SR's static initialization, so the call reports a
            // TypeInitializationException with the InvalidOperationException inside.
            var e = Assert.Throws<TypeInitializationException>(() => Designer.Call("LordeDex.Controls.Menus.XamMenu.v20.2.Design", "SR", "GetString", "Any"));
            Assert.Equal("Assembly is missing the StringResourceLocation attribute.", Assert.IsType<InvalidOperationException>(e.InnerException).Message);
        }

        [Fact]
        public void Ribbon_SR_gives_an_empty_string_for_an_unknown_name()
        {
            // The ribbon's SR differs from the shared one: an unknown name gives an empty string,
            // not null.
            Assert.Equal("SmartTag_G_Tasks", Designer.Call("LordeDex.Ribbon.v20.2.Design", "SR", "GetString", "SmartTag_G_Tasks"));
            Assert.Equal(string.Empty, Designer.Call("LordeDex.Ribbon.v20.2.Design", "SR", "GetString", "NoSuchName"));
        }

        [Fact]
        public void Time_zone_converter_offers_the_system_time_zones_but_allows_others()
        {
            var converter = new Infragistics.Controls.SchedulesDesign.TimeZoneIdConverter();
            // Supported but not exclusive: the designer offers the list yet accepts an id typed by
            // hand.
            Assert.True(converter.GetStandardValuesSupported(null));
            Assert.False(converter.GetStandardValuesExclusive(null));
            // The values must match the system time zone ids in the same order.
            Assert.Equal(TimeZoneInfo.GetSystemTimeZones().Select(z => z.Id), converter.GetStandardValues(null).Cast<string>());
        }

        [Fact]
        public void Radial_menu_is_shown_open_while_an_item_inside_it_is_selected()
        {
            var context = new EditingContext();
            var translator = new ValueTranslationService();
            var invalidated = new List<string>();
            translator.PropertyInvalidated += (s, e) => invalidated.Add(e.Property.Name);
            // The translator is published as a service in the context, so the value provider can
            // raise property invalidations through it.
            context.Services.Publish(translator);
            ModelItem menu = ModelFactory.CreateItem(context, RadialMenu.XamRadialMenuType);
            ModelItem item = ModelFactory.CreateItem(context, RadialMenu.RadialMenuItemType);
            ModelItem subItem = ModelFactory.CreateItem(context, RadialMenu.RadialMenuItemType);
            menu.Properties["Items"].Collection.Add(item);
            item.Properties["Items"].Collection.Add(subItem);
            item.Properties["ChildItemPlacement"].SetValue("AsChildren");
            // The menu is stored closed, so a true result below can only come from the selection
            // rule, not from the stored value.
            menu.Properties["IsOpen"].SetValue(false);
            var values = new XamRadialMenuDesignModeValueProvider();
            var adorner = new XamRadialMenuAdornerProvider();
            // The adorner is activated on the menu before the selection changes; the invalidations
            // asserted below are expected to follow that change.
            Protected(adorner, "Activate", menu);

            context.Items.SetValue(new Selection(subItem));
            // Selecting the nested sub item makes the provider report IsOpen true although the
            // stored value passed in is false.
            Assert.Equal(true, values.TranslatePropertyValue(menu, XamRadialMenuDesignModeValueProvider.IsOpenProperty, false));
            // Only the last two invalidations are compared, in this order: IsOpen, then
            // CurrentOpenMenuItem.
            Assert.Equal(new[] { "IsOpen", "CurrentOpenMenuItem" }, invalidated.Skip(invalidated.Count - 2));

            context.Items.SetValue(new Selection(ModelFactory.CreateItem(context, RadialMenu.XamRadialMenuType)));
            // With an unrelated menu selected, a stored true is turned to false, so the menu shows
            // closed.
            Assert.Equal(false, values.TranslatePropertyValue(menu, XamRadialMenuDesignModeValueProvider.IsOpenProperty, true));
            // The policy maps a selected sub item to the top menu that contains it.
            Assert.Equal(new[] { menu }, Protected(new XamRadialMenuSelectedPolicy(), "GetPolicyItems", new Selection(subItem)));
            Protected(adorner, "Deactivate");
        }

        [Fact]
        public void Radial_menu_items_get_a_minimum_size_and_a_header_unless_a_color_well()
        {
            var context = new EditingContext();
            ModelItem item = ModelFactory.CreateItem(context, RadialMenu.RadialMenuItemType);
            var values = new EmptyRadialMenuItemDesignModeValueProvider();
            // Properties[0] is the provider's first translated property; while MinWidth is unset,
            // a stored 0 becomes 40.
            Assert.Equal(40d, values.TranslatePropertyValue(item, values.Properties[0], 0d));
            item.Properties["MinWidth"].SetValue(12d);
            // Once MinWidth is set to 12, the stored 12 passes through unchanged.
            Assert.Equal(12d, values.TranslatePropertyValue(item, values.Properties[0], 12d));

            ModelItem well = ModelFactory.CreateItem(context, RadialMenu.RadialMenuColorWellType);
            // The same initializer runs on both items: the plain item gets a default header, the
            // color well is left without one.
            new RadialMenuItemDefaultInitializer().InitializeDefaults(item, context);
            new RadialMenuItemDefaultInitializer().InitializeDefaults(well, context);
            Assert.Equal("RadialMenuItem", item.Properties["Header"].ComputedValue);
            Assert.False(well.Properties["Header"].IsSet);
        }

        [Fact]
        public void Ribbon_gets_an_application_menu_2010_for_a_mode_other_than_Office2007()
        {
            var context = new EditingContext();
            ModelItem ribbon = ModelFactory.CreateItem(context, Ribbon.XamRibbonType);
            var values = new RibbonDesignModeValueProvider();

            // The result is ignored; this only checks that Office2007 mode creates no
            // ApplicationMenu2010.
            values.TranslatePropertyValue(ribbon, RibbonDesignModeValueProvider.ApplicationMenuModeIdentifier, ApplicationMenuMode.Office2007);
            Assert.False(ribbon.Properties["ApplicationMenu2010"].IsSet);
            // Office2010 passes through unchanged and also creates an ApplicationMenu2010 item of
            // the expected type.
            Assert.Equal(ApplicationMenuMode.Office2010, values.TranslatePropertyValue(ribbon, RibbonDesignModeValueProvider.ApplicationMenuModeIdentifier, ApplicationMenuMode.Office2010));
            Assert.Equal(Ribbon.ApplicationMenu2010Type, ribbon.Properties["ApplicationMenu2010"].Value.ItemType);
        }

        [Fact]
        public void Ribbon_shows_the_tab_that_holds_the_selection()
        {
            var context = new EditingContext();
            ModelItem ribbon = ModelFactory.CreateItem(context, Ribbon.XamRibbonType);
            ModelItem tab = ModelFactory.CreateItem(context, Ribbon.RibbonTabItemType);
            ModelItem group = ModelFactory.CreateItem(context, Ribbon.RibbonGroupType);
            ModelItem tool = ModelFactory.CreateItem(context, Ribbon.ButtonToolType);
            ribbon.Properties["Tabs"].Collection.Add(tab);
            tab.Properties["RibbonGroups"].Collection.Add(group);
            group.Properties["Items"].Collection.Add(tool);
            var values = new RibbonDesignModeValueProvider();

            context.Items.SetValue(new Selection(tool));
            // The tool sits in ribbon, tab, group and items in that nesting, so the provider
            // returns its tab in place of the stored value.
            Assert.Same(tab, values.TranslatePropertyValue(ribbon, RibbonDesignModeValueProvider.SelectedTabIdentifier, "first"));
            context.Items.SetValue(new Selection(ribbon));
            // With the ribbon itself selected, no tab holds the selection and the stored value
            // passes through.
            Assert.Equal("first", values.TranslatePropertyValue(ribbon, RibbonDesignModeValueProvider.SelectedTabIdentifier, "first"));
        }

        [Fact]
        public void Gantt_project_controls_get_a_new_project()
        {
            var context = new EditingContext();
            // The control is built only from a type identifier, so Project starts unset before the
            // initializer runs.
            ModelItem control = ModelFactory.CreateItem(context, new Microsoft.VisualStudio.DesignTools.Extensibility.Metadata.TypeIdentifier("Infragistics.Controls.Schedules.ProjectControlBase"));
            new Infragistics.Controls.Schedules.XamGanttDesign.DefaultInitializerProjectControlBase().InitializeDefaults(control);
            Assert.Equal(Infragistics.Controls.Schedules.XamGanttDesign.MetadataStore.ProjectType, control.Properties["Project"].Value.ItemType);
        }

        private static object Protected(object target, string method, params object[] args)
        {
            try
            {
                return target.GetType().GetMethod(method, BindingFlags.Instance | BindingFlags.NonPublic).Invoke(target, args);
            }
            catch (TargetInvocationException e)
            {
                // Rethrowing the inner exception lets assertions see the real exception type; the
                // stack trace restarts here.
                throw e.InnerException;
            }
        }
    }
}
