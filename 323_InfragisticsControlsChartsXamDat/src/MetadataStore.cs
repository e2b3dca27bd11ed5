/*
 * Builds the design-time attribute table for the chart controls, so that the XAML designer can
 * offer item types for their collection properties and can leave some properties out of the markup
 * it writes. The AttributeTable getter creates a fresh builder and passes it to
 * AddCustomAttributes, which registers every entry. It then freezes the result with CreateTable.
 * Types and members are named by full-name strings rather than typeof, so nothing here needs the
 * chart types at compile time. ConstructToolboxBrowsableAttribute maps a set of flags to one
 * toolbox-visibility attribute, choosing between an enum-based form and a plain Yes/No form.
 */
using System;
using System.Windows;
using Microsoft.VisualStudio.DesignTools.Extensibility.Metadata;
using System.ComponentModel;
using Microsoft.VisualStudio.DesignTools.Extensibility;
using System.Windows.Media;
using Infragistics.Controls.Charts;
using Infragistics.Controls;

namespace Infragistics.Controls.Charts.XamDataChartDesign
{
    /// <summary>
    /// Defines metadata in the form of attributes to attach to types declared by using the XamDataChart assemblies. This 
    /// information is used to make design-mode visual studio experience seamless.
    /// </summary>
    internal partial class MetadataStore : IProvideAttributeTable
    {
        // The table getter is missing from the first commit; this is the shortest one that returns the table built below.
        public AttributeTable AttributeTable
        {
            // Every read of this property builds a new builder and a new table from scratch.
            // Nothing is cached, so two reads return separate table instances holding the same
            // entries.
            get
            {
                // The builder must be filled by AddCustomAttributes before CreateTable is called;
                // calling them in the opposite order would return a table without the
                // registrations below.
                AttributeTableBuilder builder = new AttributeTableBuilder();
                AddCustomAttributes(builder);
                return builder.CreateTable();
            }
        }

        /// <summary>
        /// Each call pairs a type's full name and a member name with one attribute. Because these
        /// are plain strings, a misspelled or renamed type or property is not caught by the
        /// compiler, so renames in the chart assembly have to be mirrored here by hand.
        /// </summary>
        void AddCustomAttributes(AttributeTableBuilder builder)
        {
            // Lists the types the designer may offer when a new item is added to
            // XamDataChart.Series. The list covers plain, stacked, polar, radial and financial
            // series, indicators, overlays and interaction layers. A new series type only shows up
            // in that picker once its full name is added to this array.
            builder.AddCustomAttributes( "Infragistics.Controls.Charts.XamDataChart", "Series",
                new NewItemTypesAttribute(new[] {
                    "Infragistics.Controls.Charts.AreaSeries",
                    "Infragistics.Controls.Charts.ColumnSeries",
                    "Infragistics.Controls.Charts.BarSeries",
                    "Infragistics.Controls.Charts.LineSeries",
                    "Infragistics.Controls.Charts.SplineAreaSeries",
                    "Infragistics.Controls.Charts.SplineSeries",
                    "Infragistics.Controls.Charts.StepAreaSeries",
                    "Infragistics.Controls.Charts.StepLineSeries",
                    "Infragistics.Controls.Charts.WaterfallSeries",
                    "Infragistics.Controls.Charts.RangeAreaSeries",
                    "Infragistics.Controls.Charts.RangeColumnSeries",
                    "Infragistics.Controls.Charts.ScatterLineSeries",
                    "Infragistics.Controls.Charts.ScatterSeries",
                    "Infragistics.Controls.Charts.ScatterSplineSeries",
                    "Infragistics.Controls.Charts.FinancialPriceSeries",
                    "Infragistics.Controls.Charts.AbsoluteVolumeOscillatorIndicator",
                    "Infragistics.Controls.Charts.AccumulationDistributionIndicator",
                    "Infragistics.Controls.Charts.AverageDirectionalIndexIndicator",
                    "Infragistics.Controls.Charts.AverageTrueRangeIndicator",
                    "Infragistics.Controls.Charts.BollingerBandWidthIndicator",
                    "Infragistics.Controls.Charts.ChaikinOscillatorIndicator",
                    "Infragistics.Controls.Charts.CommodityChannelIndexIndicator",
                    "Infragistics.Controls.Charts.CustomIndicator",
                    "Infragistics.Controls.Charts.DetrendedPriceOscillatorIndicator",
                    "Infragistics.Controls.Charts.EaseOfMovementIndicator",
                    "Infragistics.Controls.Charts.FastStochasticOscillatorIndicator",
                    "Infragistics.Controls.Charts.ForceIndexIndicator",
                    "Infragistics.Controls.Charts.FullStochasticOscillatorIndicator",
                    "Infragistics.Controls.Charts.MarketFacilitationIndexIndicator",
                    "Infragistics.Controls.Charts.MedianPriceIndicator",
                    "Infragistics.Controls.Charts.WeightedCloseIndicator",
                    "Infragistics.Controls.Charts.MassIndexIndicator",
                    "Infragistics.Controls.Charts.MoneyFlowIndexIndicator",
                    "Infragistics.Controls.Charts.MovingAverageConvergenceDivergenceIndicator",
                    "Infragistics.Controls.Charts.NegativeVolumeIndexIndicator",
                    "Infragistics.Controls.Charts.OnBalanceVolumeIndicator",
                    "Infragistics.Controls.Charts.PercentagePriceOscillatorIndicator",
                    "Infragistics.Controls.Charts.PercentageVolumeOscillatorIndicator",
                    "Infragistics.Controls.Charts.PositiveVolumeIndexIndicator",
                    "Infragistics.Controls.Charts.PriceVolumeTrendIndicator",
                    "Infragistics.Controls.Charts.RateOfChangeAndMomentumIndicator",
                    "Infragistics.Controls.Charts.RelativeStrengthIndexIndicator",
                    "Infragistics.Controls.Charts.SlowStochasticOscillatorIndicator",
                    "Infragistics.Controls.Charts.StandardDeviationIndicator",
                    "Infragistics.Controls.Charts.StochRSIIndicator",
                    "Infragistics.Controls.Charts.TRIXIndicator",
                    "Infragistics.Controls.Charts.TypicalPriceIndicator",
                    "Infragistics.Controls.Charts.UltimateOscillatorIndicator",
                    "Infragistics.Controls.Charts.WilliamsPercentRIndicator",
                    "Infragistics.Controls.Charts.BollingerBandsOverlay",
                    "Infragistics.Controls.Charts.PriceChannelOverlay",
                    "Infragistics.Controls.Charts.PolarAreaSeries",
                    "Infragistics.Controls.Charts.PolarLineSeries",
                    "Infragistics.Controls.Charts.PolarScatterSeries",
                    "Infragistics.Controls.Charts.PolarSplineSeries",
                    "Infragistics.Controls.Charts.RadialAreaSeries",
                    "Infragistics.Controls.Charts.RadialColumnSeries",
                    "Infragistics.Controls.Charts.RadialLineSeries",
                    "Infragistics.Controls.Charts.RadialPieSeries",
                    "Infragistics.Controls.Charts.BubbleSeries",
                    "Infragistics.Controls.Charts.ValueOverlay",
                    "Infragistics.Controls.Charts.StackedColumnSeries",
                    "Infragistics.Controls.Charts.Stacked100ColumnSeries",
                    "Infragistics.Controls.Charts.StackedBarSeries",
                    "Infragistics.Controls.Charts.Stacked100BarSeries",
                    "Infragistics.Controls.Charts.StackedAreaSeries",
                    "Infragistics.Controls.Charts.Stacked100AreaSeries",
                    "Infragistics.Controls.Charts.StackedLineSeries",
                    "Infragistics.Controls.Charts.Stacked100LineSeries",
                    "Infragistics.Controls.Charts.StackedSplineSeries",
                    "Infragistics.Controls.Charts.Stacked100SplineSeries",
                    "Infragistics.Controls.Charts.StackedSplineAreaSeries",
                    "Infragistics.Controls.Charts.Stacked100SplineAreaSeries",
                    "Infragistics.Controls.Charts.PointSeries",
                    "Infragistics.Controls.Charts.HighDensityScatterSeries",
                    "Infragistics.Controls.Charts.CrosshairLayer",
                    "Infragistics.Controls.Charts.CategoryHighlightLayer",
                    "Infragistics.Controls.Charts.CategoryToolTipLayer",
                    "Infragistics.Controls.Charts.ItemToolTipLayer",
                    "Infragistics.Controls.Charts.CategoryItemHighlightLayer"} ) );

            // The Axes collection gets its own list of eight types: category, date-time category,
            // numeric, angle and radius axes. The series list above does not apply to it.
            builder.AddCustomAttributes("Infragistics.Controls.Charts.XamDataChart", "Axes",
                new NewItemTypesAttribute(
                    new[] { "Infragistics.Controls.Charts.CategoryXAxis",
                        "Infragistics.Controls.Charts.CategoryYAxis",
                        "Infragistics.Controls.Charts.CategoryDateTimeXAxis",
                        "Infragistics.Controls.Charts.NumericXAxis",
                        "Infragistics.Controls.Charts.NumericYAxis", 
                        "Infragistics.Controls.Charts.NumericAngleAxis",
                        "Infragistics.Controls.Charts.NumericRadiusAxis",
                        "Infragistics.Controls.Charts.CategoryAngleAxis" } ) );

            // XamCategoryChart's five brush collections (Brushes, Outlines, MarkerBrushes,
            // MarkerOutlines and TrendLineBrushes) each take System.Windows.Media.Brush as their
            // new item type. A designer can therefore add any Brush subclass to them.
            builder.AddCustomAttributes("Infragistics.Controls.Charts.XamCategoryChart", "Brushes",
                new NewItemTypesAttribute("System.Windows.Media.Brush"));

            builder.AddCustomAttributes("Infragistics.Controls.Charts.XamCategoryChart", "Outlines",
                new NewItemTypesAttribute("System.Windows.Media.Brush"));

            builder.AddCustomAttributes("Infragistics.Controls.Charts.XamCategoryChart", "MarkerBrushes",
                new NewItemTypesAttribute("System.Windows.Media.Brush"));
            builder.AddCustomAttributes("Infragistics.Controls.Charts.XamCategoryChart", "MarkerOutlines",
                new NewItemTypesAttribute("System.Windows.Media.Brush"));

            builder.AddCustomAttributes("Infragistics.Controls.Charts.XamCategoryChart", "TrendLineBrushes",
                new NewItemTypesAttribute("System.Windows.Media.Brush"));

            // XamDataChart gets the same Brush registration for four collections. Unlike
            // XamCategoryChart and XamShapeChart, it has no TrendLineBrushes entry in this table.
            builder.AddCustomAttributes("Infragistics.Controls.Charts.XamDataChart", "Brushes",
                new NewItemTypesAttribute("System.Windows.Media.Brush"));

            builder.AddCustomAttributes("Infragistics.Controls.Charts.XamDataChart", "Outlines",
                new NewItemTypesAttribute("System.Windows.Media.Brush"));

            builder.AddCustomAttributes("Infragistics.Controls.Charts.XamDataChart", "MarkerBrushes",
                new NewItemTypesAttribute("System.Windows.Media.Brush"));
            builder.AddCustomAttributes("Infragistics.Controls.Charts.XamDataChart", "MarkerOutlines",
                new NewItemTypesAttribute("System.Windows.Media.Brush"));

            // XamDoughnutChart's Series collection offers only the two ring series types, not the
            // XamDataChart series list.
            builder.AddCustomAttributes("Infragistics.Controls.Charts.XamDoughnutChart", "Series",
                new NewItemTypesAttribute(new[] { "Infragistics.Controls.Charts.RingSeries",
                    "Infragistics.Controls.Charts.HierarchicalRingSeries"}));

            // XamFunnelChart and XamPieChart register only the Brushes and Outlines collections,
            // with no marker or trend-line entries.
            builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFunnelChart", "Brushes",
                new NewItemTypesAttribute("System.Windows.Media.Brush"));

            builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFunnelChart", "Outlines",
                new NewItemTypesAttribute("System.Windows.Media.Brush"));

            builder.AddCustomAttributes("Infragistics.Controls.Charts.XamPieChart", "Brushes",
                new NewItemTypesAttribute("System.Windows.Media.Brush"));

            builder.AddCustomAttributes("Infragistics.Controls.Charts.XamPieChart", "Outlines",
                new NewItemTypesAttribute("System.Windows.Media.Brush"));

            // XamShapeChart repeats the full five-collection Brush set used for XamCategoryChart.
            builder.AddCustomAttributes("Infragistics.Controls.Charts.XamShapeChart", "Brushes",
                new NewItemTypesAttribute("System.Windows.Media.Brush"));

            builder.AddCustomAttributes("Infragistics.Controls.Charts.XamShapeChart", "Outlines",
                new NewItemTypesAttribute("System.Windows.Media.Brush"));

            builder.AddCustomAttributes("Infragistics.Controls.Charts.XamShapeChart", "MarkerBrushes",
                new NewItemTypesAttribute("System.Windows.Media.Brush"));
            builder.AddCustomAttributes("Infragistics.Controls.Charts.XamShapeChart", "MarkerOutlines",
                new NewItemTypesAttribute("System.Windows.Media.Brush"));

            builder.AddCustomAttributes("Infragistics.Controls.Charts.XamShapeChart", "TrendLineBrushes",
                new NewItemTypesAttribute("System.Windows.Media.Brush"));

            #region Browsability

            #region Series
            // DesignerSerializationVisibility.Hidden tells the designer not to write a property's
            // value into the markup it generates. View, Chart, SyncLink and SeriesViewer on Series
            // are hidden this way.
            builder.AddCustomAttributes(
                "Infragistics.Controls.Charts.Series",
                "View",
                new DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)
            );
            builder.AddCustomAttributes(
                "Infragistics.Controls.Charts.Series",
                "Chart",
                new DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)
            );
            builder.AddCustomAttributes(
                "Infragistics.Controls.Charts.Series",
                "SyncLink",
                new DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)
            );
            builder.AddCustomAttributes(
                "Infragistics.Controls.Charts.Series",
                "SeriesViewer",
                new DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)
            );
            #endregion

            #region Axis
            // The same Hidden setting keeps Axis.Chart and Axis.SeriesViewer out of generated
            // markup.
            builder.AddCustomAttributes(
                "Infragistics.Controls.Charts.Axis",
                "Chart",
                new DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)
            );
            builder.AddCustomAttributes(
                "Infragistics.Controls.Charts.Axis",
                "SeriesViewer",
                new DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)
            );
            #endregion

            #region NumericAxisBase
            // ActualTickmarkValues on NumericAxisBase is also registered as Hidden, so the
            // designer does not write its value out with the other axis properties.
            builder.AddCustomAttributes(
                "Infragistics.Controls.Charts.NumericAxisBase",
                "ActualTickmarkValues",
                new DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)
            );
            #endregion


            #endregion

        }

        /// <summary>
        /// Maps the flags to one ToolboxBrowsableAttribute in three tiers. First, when isVS and
        /// supportsToolboxBrowsableBehavior are both true, an enum-based behavior attribute is
        /// built. Second, when only isVS is true, the static Yes or No instance is chosen from
        /// hideFromToolbox. Third, when isVS is false, only shouldAddIfNotVS matters. For example,
        /// with isVS false and shouldAddIfNotVS true, the result is Yes even if hideFromToolbox is
        /// true.
        /// </summary>
        private static Attribute ConstructToolboxBrowsableAttribute(bool isVS, bool supportsToolboxBrowsableBehavior, bool hideFromToolbox, bool couldBeAddedToToolboxManually, bool shouldAddIfNotVS)
        {
            // Both locals start as null. They are replaced only on the branches below, so a null
            // value in the enum branch leaves attr null for the caller.
            Attribute attr = null;
            object value = null;

            // The enum-based form requires both flags. With isVS true but no behavior support,
            // control falls to the plain Yes/No branch.
            if (supportsToolboxBrowsableBehavior && isVS)
            {
                // Both hide flags true selects the CanBeAdded behavior, for example
                // hideFromToolbox true with couldBeAddedToToolboxManually true.
                if (hideFromToolbox && couldBeAddedToToolboxManually)
                {
                    // Enum.ToObject turns the stored constant into a boxed value of the behavior
                    // enum type, which the attribute constructor below needs instead of a raw
                    // number.
                    value = Enum.ToObject(MetadataStore.ToolboxBrowsableBehaviorType, MetadataStore._toolBoxBrowsableBehavior_CanBeAdded);

                }
                else if (hideFromToolbox)
                {
                    // Hidden without manual adding selects the Disabled behavior.
                    value = Enum.ToObject(MetadataStore.ToolboxBrowsableBehaviorType, MetadataStore._toolBoxBrowsableBehaviur_Disabled);

                }
                else
                {
                    // When hideFromToolbox is false, couldBeAddedToToolboxManually is ignored and
                    // AddedByDefault is used.
                    value = Enum.ToObject(MetadataStore.ToolboxBrowsableBehaviorType, MetadataStore._toolBoxBrowsableBehaviur_AddedByDefault);

                }
                if (value != null)
                {
                    // Activator.CreateInstance picks the ToolboxBrowsableAttribute constructor
                    // whose parameter type matches the runtime type of value. If no constructor
                    // matches, it throws rather than returning null.
                    attr = (Attribute)Activator.CreateInstance(typeof(Microsoft.VisualStudio.DesignTools.Extensibility.ToolboxBrowsableAttribute), new object[] { value });
                }
            }
            else if (isVS)
            {
                // Without behavior support, couldBeAddedToToolboxManually has no effect:
                // hideFromToolbox true gives No, false gives Yes.
                attr = hideFromToolbox ? Microsoft.VisualStudio.DesignTools.Extensibility.ToolboxBrowsableAttribute.No : Microsoft.VisualStudio.DesignTools.Extensibility.ToolboxBrowsableAttribute.Yes;
            }
            else
            {
                // Outside Visual Studio, supportsToolboxBrowsableBehavior, hideFromToolbox and
                // couldBeAddedToToolboxManually are all ignored, and shouldAddIfNotVS alone picks
                // Yes or No.
                attr = shouldAddIfNotVS ? Microsoft.VisualStudio.DesignTools.Extensibility.ToolboxBrowsableAttribute.Yes : Microsoft.VisualStudio.DesignTools.Extensibility.ToolboxBrowsableAttribute.No;

            }
            // The result is null only when the enum branch ran and value stayed null. Every other
            // branch assigns a static Yes or No instance.
            return attr;
        }
    }
}
