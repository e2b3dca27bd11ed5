/*
 * Checks the designer metadata tables that design assemblies register for their controls, loading
 * each table through the Designer helper by assembly and type name. The theory rows compare the
 * toolbox visibility, toolbox category, display name and description attributes, and the facts
 * check new-item types, series types, ribbon features and smart tags. The last theory calls each
 * assembly's own toolbox attribute factory directly with the flag combinations that decide the
 * result. Attributes are matched by type name or read by property name through reflection, since
 * the older and newer designer APIs each define their own attribute types with the same names.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Linq;
using Xunit;
using DesignTools = Microsoft.VisualStudio.DesignTools.Extensibility;
using WindowsDesign = Microsoft.Windows.Design;

namespace Design.Tests
{
    public class AttributeTableTests
    {
        // One row per design assembly: its main control and one property. Outside Visual Studio the control is
        // shown in the toolbox when its resource string is not empty (the asset library also names its toolbox
        // category); the property gets its description from the resources (key Type_Property_Property) and its
        // own name as display name.
        [Theory]
        [InlineData("Infragistics.Controls.Maps.XamNetworkNodeDesign", "Infragistics.Controls.Maps.XamNetworkNode", "Nodes", true, "XamNetworkNodeAssetLibrary")]
        [InlineData("Infragistics.Controls.Charts.XamFinancialChartDesign", "Infragistics.Controls.Charts.XamFinancialChart", "AlignsGridLinesToPixels", false, null)]
        [InlineData("Infragistics.Controls.Charts.XamFinancialChartDesign.WindowsDesign", "Infragistics.Controls.Charts.XamFinancialChart", "AlignsGridLinesToPixels", true, null)]
        [InlineData("Infragistics.Controls.Maps.XamOrgChartDesign", "Infragistics.Controls.Maps.XamOrgChart", "ItemsSource", true, "XamOrgChartAssetLibrary")]
        [InlineData("Infragistics.Controls.Schedules.XamGanttDesign", "Infragistics.Controls.Schedules.XamGantt", "ViewKey", true, "XamGanttAssetLibrary")]
        [InlineData("Infragistics.Controls.Charts.XamSurfaceChart3DDesign", "Infragistics.Controls.Charts.XamScatterSurface3D", "PointMarkerTemplate", true, "XamSurfaceChartAssetLibrary")]
        [InlineData("Infragistics.Controls.Charts.XamSurfaceChart3DDesign.WindowsDesign", "Infragistics.Controls.Charts.XamScatterSurface3D", "PointMarkerTemplate", true, "XamSurfaceChartAssetLibrary")]
        [InlineData("Infragistics.Controls.Charts.XamSparklineDesign", "Infragistics.Controls.Charts.XamSparkline", "Brush", true, "XamSparklineAssetLibrary")]
        [InlineData("Infragistics.Controls.Grids.XamSpreadsheetDesign", "Infragistics.Controls.Grids.XamSpreadsheet", "Workbook", true, "XamSpreadsheetAssetLibrary")]
        [InlineData("Infragistics.Controls.Maps.XamGeographicMapDesign", "Infragistics.Controls.Maps.XamGeographicMap", "WorldRect", true, "XamGeographicMapAssetLibrary")]
        [InlineData("Infragistics.Controls.Charts.XamDiagramDesign", "Infragistics.Controls.Charts.XamDiagram", "CopiedItems", false, null)]
        [InlineData("Infragistics.Controls.GaugesDesign", "Infragistics.Controls.Gauges.XamBulletGraph", "Animating", false, null)]
        [InlineData("Infragistics.Controls.Maps.XamMapDesign", "Infragistics.Controls.Maps.XamMap", "LogicalParent", true, "XamWebMapAssetLibrary")]
        [InlineData("Infragistics.Controls.BarcodesDesign", "Infragistics.Controls.Barcodes.XamQRCodeBarcode", "ErrorCorrectionLevel", true, "BarcodesAssetLibrary")]
        [InlineData("Infragistics.Controls.Grids.XamPivotGridDesign", "Infragistics.Controls.Grids.XamPivotGrid", "ActiveCell", true, "XamPivotGridAssetLibrary")]
        [InlineData("Infragistics.Documents.RichTextDocumentDesign", "Infragistics.Documents.RichText.RichTextDocument", "DefaultAvailableStyles", false, null)]
        [InlineData("Infragistics.Controls.Timelines.XamTimelineDesign", "Infragistics.Controls.Timelines.XamTimeline", "Axis", true, "XamWebTimelineAssetLibrary")]
        public void Table_describes_the_control(string assembly, string type, string member, bool shown, string assetLibrary)
        {
            // Single throws when the toolbox attribute is missing or attached more than once, so
            // either case fails the row.
            IList<Attribute> typeAttributes = Designer.TypeAttributes(assembly, type);
            Assert.Equal(shown, Browsable(typeAttributes.Single(a => a.GetType().Name == "ToolboxBrowsableAttribute")));
            // Rows with a null asset library skip the category check, so those assemblies need no
            // category attribute.
            if (assetLibrary != null)
                Assert.Equal(assetLibrary, (string)Property(typeAttributes.Single(a => a.GetType().Name == "ToolboxCategoryAttribute"), "CategoryPath"));

            IList<Attribute> memberAttributes = Designer.MemberAttributes(assembly, type, member);
            Assert.Equal(member, memberAttributes.OfType<DisplayNameAttribute>().Single().DisplayName);
            // The expected description is the short type name, the member and "Property" joined by
            // underscores; for example XamGantt and ViewKey give XamGantt_ViewKey_Property.
            Assert.Equal(type.Substring(type.LastIndexOf('.') + 1) + "_" + member + "_Property", memberAttributes.OfType<DescriptionAttribute>().Single().Description);
        }

        [Fact]
        public void Schedules_table_adds_the_data_manager_item_types_when_the_type_is_read()
        {
            const string manager = "Infragistics.Controls.Schedules.XamScheduleDataManager";
            // The cast assumes the schedules assembly builds its table with the newer API.
            var table = (DesignTools.Metadata.AttributeTable)Designer.Table("Infragistics.Controls.SchedulesDesign");

            // Comparing arrays checks both the member names and their order: only these two
            // members of the manager carry attributes.
            Assert.Equal(new[] { "DialogFactory", "DataConnector" }, table.GetMemberNames(manager));
            var connector = (DesignTools.Metadata.NewItemTypesAttribute)table.GetCustomAttributes(manager, "DataConnector").Single();
            Assert.Equal(new[] { "Infragistics.Controls.Schedules.ScheduleDataConnectorBase" }, connector.TypeIdentifiers);
            // The collection type's new-item attribute is checked only by the name of its factory
            // type.
            var workingHours = (DesignTools.Metadata.NewItemTypesAttribute)table.GetCustomAttributes("Infragistics.Controls.Schedules.WorkingHoursCollection").Single();
            Assert.Equal("TimeRangeFactory", workingHours.FactoryType.Name);
        }

        [Fact]
        public void Data_chart_table_offers_the_series_types()
        {
            var series = Designer.MemberAttributes("Infragistics.Controls.Charts.XamDataChartDesign", "Infragistics.Controls.Charts.XamDataChart", "Series");
            // Contains allows the table to offer other series types besides line series.
            Assert.Contains("Infragistics.Controls.Charts.LineSeries", series.OfType<DesignTools.Metadata.NewItemTypesAttribute>().Single().TypeIdentifiers);
        }

        [Fact]
        public void Ribbon_table_attaches_the_features_and_registers_the_smart_tags()
        {
            var features = Designer.TypeAttributes("LordeDex.Ribbon.v20.2.Design", "Infragistics.Windows.Ribbon.XamRibbon")
                .OfType<DesignTools.Features.FeatureAttribute>().Select(f => f.FeatureProviderType.Name).ToList();

            // The features are compared as an ordered list, so they must be attached in this
            // order.
            Assert.Equal(new[] { "XamRibbonDefaultInitializer", "SmartTagAdornerProvider", "SmartTagContextMenuProvider", "RibbonDesignModeValueProvider" }, features);
            Assert.IsType<DesignTools.AlternateContentPropertyAttribute>(Designer.MemberAttributes("LordeDex.Ribbon.v20.2.Design", "Infragistics.Windows.Ribbon.XamRibbon", "ApplicationMenu").Single());
            // RegisteredTypes is read statically, after the ribbon table has been read above, and
            // must then include the ribbon group type.
            Assert.Contains("Infragistics.Windows.Ribbon.RibbonGroup", Infragistics.Windows.Design.SmartTagFramework.SmartTagAdornerProvider.RegisteredTypes.Select(t => t.FullName));
        }

        /// <summary>
        /// Yields one single-argument row per assembly; the list also covers assemblies with no row
        /// in the theory above, such as the data visualization and schedules ones.
        /// </summary>
        public static IEnumerable<object[]> StoresWithToolboxRule()
        {
            return new[]
            {
                "Infragistics.Controls.Maps.XamNetworkNodeDesign", "Infragistics.DataVisualizationDesign", "Infragistics.Controls.SchedulesDesign",
                "Infragistics.Controls.Charts.XamFinancialChartDesign", "Infragistics.Controls.Maps.XamOrgChartDesign", "Infragistics.Controls.Schedules.XamGanttDesign",
                "Infragistics.Controls.Charts.XamSurfaceChart3DDesign.WindowsDesign", "Infragistics.Controls.Charts.XamFinancialChartDesign.WindowsDesign",
                "Infragistics.Controls.Charts.XamSparklineDesign", "Infragistics.Controls.Grids.XamSpreadsheetDesign", "Infragistics.Controls.Maps.XamGeographicMapDesign",
                "Infragistics.Controls.Charts.XamDiagramDesign", "Infragistics.Controls.GaugesDesign", "Infragistics.Controls.Maps.XamMapDesign",
                "Infragistics.Controls.BarcodesDesign", "Infragistics.Controls.Charts.XamSurfaceChart3DDesign", "Infragistics.Controls.Grids.XamPivotGridDesign",
                "Infragistics.Documents.RichTextDocumentDesign", "Infragistics.Controls.Charts.XamDataChartDesign", "Infragistics.Controls.Timelines.XamTimelineDesign",
            }.Select(a => new object[] { a });
        }

        // Every design assembly's own copy of ConstructToolboxBrowsableAttribute (isVS, supportsBehavior, hide, addableManually, shouldAddIfNotVS).
        [Theory]
        [MemberData(nameof(StoresWithToolboxRule))]
        public void Toolbox_attribute_follows_the_host_and_the_flags(string assembly)
        {
            // The store's full name addresses the static factory method in that assembly.
            string store = Designer.Store(assembly).FullName;
            // Keeps the factory's argument order: Visual Studio host, behavior enum supported,
            // hide, addable manually, add if not Visual Studio.
            Func<bool, bool, bool, bool, bool, Attribute> construct = (vs, behavior, hide, addable, addIfNotVS) =>
                (Attribute)Designer.Call(assembly, store, "ConstructToolboxBrowsableAttribute", vs, behavior, hide, addable, addIfNotVS);

            // Outside Visual Studio only the last flag decides.
            Assert.True(Browsable(construct(false, true, true, false, true)));
            // Here add-if-not-VS is false, so the control is hidden even though it is neither
            // hidden nor blocked from manual adding.
            Assert.False(Browsable(construct(false, true, false, true, false)));
            // Visual Studio without the behavior enum: shown unless hidden.
            Assert.False(Browsable(construct(true, false, true, true, true)));
            // Without the enum, hide alone decides: not hidden is shown even with both other flags
            // false.
            Assert.True(Browsable(construct(true, false, false, false, false)));

            // The type of a probe attribute shows which API the assembly uses; the older API's
            // attribute ends the test here.
            if (construct(false, false, false, false, false) is WindowsDesign.ToolboxBrowsableAttribute)
                return; // the older API's attribute has no behavior constructor here (both APIs share one stand-in assembly)

            // Visual Studio with the enum: hidden and addable beats hidden; not hidden is added by default.
            Assert.Equal(DesignTools.ToolboxBrowsableBehavior.CanBeAdded, Behavior(construct(true, true, true, true, false)));
            Assert.Equal(DesignTools.ToolboxBrowsableBehavior.Disabled, Behavior(construct(true, true, true, false, true)));
            Assert.Equal(DesignTools.ToolboxBrowsableBehavior.AddedByDefault, Behavior(construct(true, true, false, true, false)));
        }

        /// <summary>
        /// Reading Browsable by name works for the attribute of either API.
        /// </summary>
        private static bool Browsable(Attribute attribute)
        {
            return (bool)Property(attribute, "Browsable");
        }

        private static DesignTools.ToolboxBrowsableBehavior? Behavior(Attribute attribute)
        {
            // This cast to the newer API's attribute is only reached after the older-API case has
            // returned.
            return ((DesignTools.ToolboxBrowsableAttribute)attribute).Behavior;
        }

        private static object Property(Attribute attribute, string name)
        {
            // A missing property name makes GetProperty return null and GetValue throw, failing
            // the test.
            return attribute.GetType().GetProperty(name).GetValue(attribute, null);
        }
    }
}
