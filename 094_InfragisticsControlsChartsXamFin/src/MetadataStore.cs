/*
 * Builds the design-time metadata table for the financial chart control and its helper types,
 * which a designer host reads through the IProvideAttributeTable interface. The AttributeTable
 * getter first works out two facts about the host: whether the current process is Visual Studio,
 * and whether the designer assembly exposes a ToolboxBrowsableBehavior enum. It passes those
 * facts, with flags for each type, to ConstructToolboxBrowsableAttribute to choose each type's
 * toolbox attribute. It then registers each member under its full type-name string with a
 * description, a display name and, for XamFinancialChart only, a category. Only the static enum
 * lookup and three byte codes are shared between reads; the table is rebuilt on every access.
 */
using System;
using System.ComponentModel;
using System.Linq;
using System.Text;
using Microsoft.VisualStudio.DesignTools.Extensibility;
using Microsoft.VisualStudio.DesignTools.Extensibility.Metadata;
using Microsoft.VisualStudio.DesignTools.Extensibility.PropertyEditing;
using Microsoft.VisualStudio.DesignTools.DesignerServices.ExtensibilityServices;
using Infragistics.Controls.Charts;
using System.Diagnostics;
using Infragistics.Controls.Charts.XamFinancialChartDesign;

namespace Infragistics.Controls.Charts.XamFinancialChartDesign
{
	/// <summary>
	/// Keeps no instance state. Every read of AttributeTable starts from a new
	/// AttributeTableBuilder, so the host can create this class or read the property any number of
	/// times, and each read returns a table built from scratch.
	/// </summary>
	internal class MetadataStore : IProvideAttributeTable
	{
		/// <summary>
		/// The three byte codes are passed to Enum.ToObject to make ToolboxBrowsableBehavior
		/// values, and only ConstructToolboxBrowsableAttribute uses them. This one is chosen
		/// whenever hideFromToolbox is false, whatever couldBeAddedToToolboxManually says, and
		/// XamFinancialChart is the one registration below that asks for a visible type.
		/// Enum.ToObject does not check that a code names a defined member, so a code with no
		/// matching member still gives an enum value instead of an error.
		/// </summary>
		static byte _toolBoxBrowsableBehaviur_AddedByDefault = 0;
		/// <summary>
		/// Chosen only when hideFromToolbox and couldBeAddedToToolboxManually are both true. That
		/// combined test runs before the plain hidden test, so it wins over the Disabled code.
		/// </summary>
		static byte _toolBoxBrowsableBehavior_CanBeAdded = 1;
		/// <summary>
		/// Chosen for a type that is hidden and may not be added by hand. Every registration after
		/// the chart passes hide true and manual false, so when running in Visual Studio with the
		/// enum available, every one of them gets this code.
		/// </summary>
		static byte _toolBoxBrowsableBehaviur_Disabled = 2;

		/// <summary>
		/// Finds the enum by its simple name among the public types of the assembly that defines
		/// ToolboxBrowsableAttribute, so nothing here refers to the enum at compile time.
		/// FirstOrDefault gives null when no such type is exported, and the getter reads null as
		/// "no behavior support". If several exported types share the name, the first one returned
		/// is used. The initializer runs once, before the class's static members are first used, so
		/// the scan of all exported types is not repeated.
		/// </summary>
		internal static System.Type ToolboxBrowsableBehaviorType = typeof(Microsoft.VisualStudio.DesignTools.Extensibility.ToolboxBrowsableAttribute).Assembly
					.GetExportedTypes().FirstOrDefault(type => type.Name == "ToolboxBrowsableBehavior");

		/// <summary>
		/// Chooses one of three strategies from isVS and supportsToolboxBrowsableBehavior: a
		/// behavior-based attribute built by reflection, the fixed Yes or No instance, or, outside
		/// Visual Studio, a choice driven only by shouldAddIfNotVS. Trace inside Visual Studio with
		/// the enum found: XamFinancialChart passes hide false and manual false, so it gets code 0,
		/// the AddedByDefault value. Every other type passes hide true and manual false, so it gets
		/// code 2, the Disabled value. Without the enum, the same two cases give Yes and No.
		/// </summary>
		static Attribute ConstructToolboxBrowsableAttribute(bool isVS, bool supportsToolboxBrowsableBehavior,
			bool hideFromToolbox, bool couldBeAddedToToolboxManually, bool shouldAddIfNotVS)
		{
			// Both locals start out null. attribute is the method's only result: each branch below
			// sets it, and in the first branch only after a behavior has been chosen.
			Attribute attribute = null;
			object behavior = null;

			// Both facts must hold for the behavior-based attribute. Outside Visual Studio this
			// branch is skipped even if the enum type was found. Inside Visual Studio without the
			// enum, the code falls back to the plain Yes and No instances in the next branch.
			if (supportsToolboxBrowsableBehavior && isVS)
			{
				// The combined test must come before the plain hideFromToolbox test. If the two
				// were swapped, a type that is hidden but may be added by hand would get Disabled
				// and never reach CanBeAdded.
				if (hideFromToolbox && couldBeAddedToToolboxManually)
				{
					// Enum.ToObject turns the byte into a boxed value of the enum type found at
					// run time. That boxed value is the argument the reflective constructor call
					// below needs, since a plain byte would not match an enum-typed parameter.
					behavior = Enum.ToObject(ToolboxBrowsableBehaviorType, _toolBoxBrowsableBehavior_CanBeAdded);
				}
				else if (hideFromToolbox)
				{
					// Hidden, with no manual adding. Every non-chart registration reaches this
					// branch when the process is Visual Studio and the enum was found.
					behavior = Enum.ToObject(ToolboxBrowsableBehaviorType, _toolBoxBrowsableBehaviur_Disabled);
				}
				else
				{
					// Reached only when hideFromToolbox is false. couldBeAddedToToolboxManually is
					// then ignored, so a visible type always gets AddedByDefault and never
					// CanBeAdded.
					behavior = Enum.ToObject(ToolboxBrowsableBehaviorType, _toolBoxBrowsableBehaviur_AddedByDefault);
				}

				// The constructor that takes the behavior enum cannot be named in source, because
				// the enum type is only known through reflection. Activator.CreateInstance
				// therefore picks the constructor whose parameter matches the boxed argument's
				// run-time type. If no such constructor exists, it throws instead of returning
				// null. Each call makes a new attribute instance, unlike the shared static
				// instances used in the other branches.
				if (behavior != null)
					attribute = (Attribute)Activator.CreateInstance(typeof(ToolboxBrowsableAttribute), new object[] { behavior });
			}
			else if (isVS)
			{
				// Inside Visual Studio without the behavior enum, only hideFromToolbox counts;
				// couldBeAddedToToolboxManually and shouldAddIfNotVS are ignored. The static Yes
				// and No instances are returned, so the same attribute object can be attached to
				// many types.
				attribute = hideFromToolbox ? ToolboxBrowsableAttribute.No : ToolboxBrowsableAttribute.Yes;
			}
			else
			{
				// Outside Visual Studio, both toolbox flags are ignored and only shouldAddIfNotVS
				// decides. A type marked hidden can therefore come out as Yes here, and
				// XamFinancialChart can come out as No.
				attribute = shouldAddIfNotVS ? ToolboxBrowsableAttribute.Yes : ToolboxBrowsableAttribute.No;
			}

			// The getter passes the result straight to the type-level AddCustomAttributes
			// overload, without checking it.
			return attribute;
		}

		/// <summary>
		/// Rebuilds the whole table on every read and caches nothing, so each access repeats the
		/// process check and creates new attribute objects. The order of steps follows the data:
		/// the two host facts must exist before the first ConstructToolboxBrowsableAttribute call,
		/// and CreateTable must come last so that every registration is included in the returned
		/// table.
		/// </summary>
		public AttributeTable AttributeTable
		{
			get
			{
				// Declared outside the using block so the result is still available after the
				// Process object has been disposed.
				bool currentRunningProcessIsVs;
				// The Process object is disposed as soon as the module name has been read; only
				// the bool result is kept.
				using (var process = Process.GetCurrentProcess())
				{
					// String.Equals with a single argument is an ordinal, case-sensitive
					// comparison. Only a main module named exactly devenv.exe, in lower case,
					// counts as Visual Studio. Any other name sends
					// ConstructToolboxBrowsableAttribute down its non-Visual-Studio path, where
					// only the last argument decides.
					currentRunningProcessIsVs = process.MainModule.ModuleName.Equals("devenv.exe");
				}

				// Comes from the static lookup, which does not change while the class is loaded,
				// so this value is the same on every read of the property.
				var supportsToolboxBrowsableBehavior = ToolboxBrowsableBehaviorType != null;

				// A single builder collects every registration below. Types are identified by
				// full-name strings and members by member-name strings, so the compiler cannot
				// catch a misspelt or renamed name.
				var builder = new AttributeTableBuilder();
				// Reused for every type. Each block overwrites it just before its type-level call.
				// A new block must assign it first, or it would silently carry over the previous
				// type's toolbox setting.
				Attribute toolboxBrowsableAttribute = null;

				// XamFinancialChart is the only type here registered with hideFromToolbox false,
				// so it is the only one that can appear in the toolbox by default when running in
				// Visual Studio. The last argument comes from a test on a string literal and
				// matters only when the process is not Visual Studio.
				toolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(currentRunningProcessIsVs, supportsToolboxBrowsableBehavior, false, false,
					!String.IsNullOrEmpty(""));

				// Type-level overload: attaches the toolbox attribute to the chart type itself.
				// Every block puts this entry before the member entries for the same type name.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart",
							toolboxBrowsableAttribute);

				// First of the chart's member entries, which all follow one pattern. The
				// description text is the result of SR.GetString with the key
				// XamFinancialChart_<member>_Property; here that is
				// XamFinancialChart_AlignsGridLinesToPixels_Property. The display name equals the
				// member string. The category comes from DesignMetadataHelper.CreateCategory,
				// given the XamFinancialChart_Properties string and the chart's full type name.
				// Renaming a property means changing the member string, the display name and the
				// key together.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "AlignsGridLinesToPixels", new DescriptionAttribute(SR.GetString("XamFinancialChart_AlignsGridLinesToPixels_Property")), new DisplayNameAttribute("AlignsGridLinesToPixels"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

// Brushes is the first of several colour-list members; Outlines, MarkerBrushes, NegativeBrushes,
// IndicatorBrushes, OverlayBrushes and VolumeBrushes follow further down. Each has its own key, so
// each description can be edited on its own.
builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "Brushes", new DescriptionAttribute(SR.GetString("XamFinancialChart_Brushes_Property")), new DisplayNameAttribute("Brushes"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

// ExcludedProperties and IncludedProperties form a pair with separate keys,
// XamFinancialChart_ExcludedProperties_Property and XamFinancialChart_IncludedProperties_Property.
builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "ExcludedProperties", new DescriptionAttribute(SR.GetString("XamFinancialChart_ExcludedProperties_Property")), new DisplayNameAttribute("ExcludedProperties"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "IncludedProperties", new DescriptionAttribute(SR.GetString("XamFinancialChart_IncludedProperties_Property")), new DisplayNameAttribute("IncludedProperties"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

// Horizontal and vertical zoom flags are registered as two separate members with their own keys. A
// change to one entry does not affect the other.
builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "IsHorizontalZoomEnabled", new DescriptionAttribute(SR.GetString("XamFinancialChart_IsHorizontalZoomEnabled_Property")), new DisplayNameAttribute("IsHorizontalZoomEnabled"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "IsVerticalZoomEnabled", new DescriptionAttribute(SR.GetString("XamFinancialChart_IsVerticalZoomEnabled_Property")), new DisplayNameAttribute("IsVerticalZoomEnabled"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

// ItemsSource is the chart's main data member. The callout entries further down register their own
// CalloutsItemsSource separately, with a different key.
builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "ItemsSource", new DescriptionAttribute(SR.GetString("XamFinancialChart_ItemsSource_Property")), new DisplayNameAttribute("ItemsSource"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

// The chart's Legend entry. FinancialChartVisualData also registers a member called Legend, but
// under the key FinancialChartVisualData_Legend_Property. Because entries are keyed by type name
// first, the two never clash.
builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "Legend", new DescriptionAttribute(SR.GetString("XamFinancialChart_Legend_Property")), new DisplayNameAttribute("Legend"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

// Marker group: MarkerBrushes, MarkerMaxCount, MarkerOutlines and MarkerTypes sit together. All
// four pass the same category pair as every other chart member, so they appear in the same
// category as the rest.
builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "MarkerBrushes", new DescriptionAttribute(SR.GetString("XamFinancialChart_MarkerBrushes_Property")), new DisplayNameAttribute("MarkerBrushes"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "MarkerMaxCount", new DescriptionAttribute(SR.GetString("XamFinancialChart_MarkerMaxCount_Property")), new DisplayNameAttribute("MarkerMaxCount"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "MarkerOutlines", new DescriptionAttribute(SR.GetString("XamFinancialChart_MarkerOutlines_Property")), new DisplayNameAttribute("MarkerOutlines"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "MarkerTypes", new DescriptionAttribute(SR.GetString("XamFinancialChart_MarkerTypes_Property")), new DisplayNameAttribute("MarkerTypes"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

// Outlines is the outline counterpart of Brushes. NegativeOutlines, OverlayOutlines and
// VolumeOutlines follow the same naming further down, each with its own key.
builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "Outlines", new DescriptionAttribute(SR.GetString("XamFinancialChart_Outlines_Property")), new DisplayNameAttribute("Outlines"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

// Resolution takes the same description, display name and category pattern as the entries above.
builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "Resolution", new DescriptionAttribute(SR.GetString("XamFinancialChart_Resolution_Property")), new DisplayNameAttribute("Resolution"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

// The subtitle block runs Subtitle, Alignment, FontFamily, FontSize, FontStretch, FontStyle,
// FontWeight, Foreground, Margin. The title block at Title below uses the same suffixes in the
// same order, so an entry added to one block usually has a twin to add to the other.
builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "Subtitle", new DescriptionAttribute(SR.GetString("XamFinancialChart_Subtitle_Property")), new DisplayNameAttribute("Subtitle"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "SubtitleAlignment", new DescriptionAttribute(SR.GetString("XamFinancialChart_SubtitleAlignment_Property")), new DisplayNameAttribute("SubtitleAlignment"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "SubtitleFontFamily", new DescriptionAttribute(SR.GetString("XamFinancialChart_SubtitleFontFamily_Property")), new DisplayNameAttribute("SubtitleFontFamily"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "SubtitleFontSize", new DescriptionAttribute(SR.GetString("XamFinancialChart_SubtitleFontSize_Property")), new DisplayNameAttribute("SubtitleFontSize"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "SubtitleFontStretch", new DescriptionAttribute(SR.GetString("XamFinancialChart_SubtitleFontStretch_Property")), new DisplayNameAttribute("SubtitleFontStretch"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "SubtitleFontStyle", new DescriptionAttribute(SR.GetString("XamFinancialChart_SubtitleFontStyle_Property")), new DisplayNameAttribute("SubtitleFontStyle"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "SubtitleFontWeight", new DescriptionAttribute(SR.GetString("XamFinancialChart_SubtitleFontWeight_Property")), new DisplayNameAttribute("SubtitleFontWeight"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "SubtitleForeground", new DescriptionAttribute(SR.GetString("XamFinancialChart_SubtitleForeground_Property")), new DisplayNameAttribute("SubtitleForeground"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "SubtitleMargin", new DescriptionAttribute(SR.GetString("XamFinancialChart_SubtitleMargin_Property")), new DisplayNameAttribute("SubtitleMargin"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

// Thickness is the chart-wide member. TrendLineThickness, IndicatorThickness, OverlayThickness and
// VolumeThickness are separate members registered further down.
builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "Thickness", new DescriptionAttribute(SR.GetString("XamFinancialChart_Thickness_Property")), new DisplayNameAttribute("Thickness"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

// The title block mirrors the subtitle block above, suffix for suffix. The key for
// TitleFontWeight, for example, is XamFinancialChart_TitleFontWeight_Property.
builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "Title", new DescriptionAttribute(SR.GetString("XamFinancialChart_Title_Property")), new DisplayNameAttribute("Title"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "TitleAlignment", new DescriptionAttribute(SR.GetString("XamFinancialChart_TitleAlignment_Property")), new DisplayNameAttribute("TitleAlignment"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "TitleFontFamily", new DescriptionAttribute(SR.GetString("XamFinancialChart_TitleFontFamily_Property")), new DisplayNameAttribute("TitleFontFamily"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "TitleFontSize", new DescriptionAttribute(SR.GetString("XamFinancialChart_TitleFontSize_Property")), new DisplayNameAttribute("TitleFontSize"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "TitleFontStretch", new DescriptionAttribute(SR.GetString("XamFinancialChart_TitleFontStretch_Property")), new DisplayNameAttribute("TitleFontStretch"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "TitleFontStyle", new DescriptionAttribute(SR.GetString("XamFinancialChart_TitleFontStyle_Property")), new DisplayNameAttribute("TitleFontStyle"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "TitleFontWeight", new DescriptionAttribute(SR.GetString("XamFinancialChart_TitleFontWeight_Property")), new DisplayNameAttribute("TitleFontWeight"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "TitleForeground", new DescriptionAttribute(SR.GetString("XamFinancialChart_TitleForeground_Property")), new DisplayNameAttribute("TitleForeground"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "TitleMargin", new DescriptionAttribute(SR.GetString("XamFinancialChart_TitleMargin_Property")), new DisplayNameAttribute("TitleMargin"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

// Tooltip members are split up: ToolTips and ToolTipStyle are registered here, while ToolTipType
// is registered later. Keeping them apart has no effect on the table, because every chart entry
// uses the same category.
builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "ToolTips", new DescriptionAttribute(SR.GetString("XamFinancialChart_ToolTips_Property")), new DisplayNameAttribute("ToolTips"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "ToolTipStyle", new DescriptionAttribute(SR.GetString("XamFinancialChart_ToolTipStyle_Property")), new DisplayNameAttribute("ToolTipStyle"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

// Two pairs of transition members: duration and easing function, then the "In" versions of both.
// Each of the four has its own key.
builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "TransitionDuration", new DescriptionAttribute(SR.GetString("XamFinancialChart_TransitionDuration_Property")), new DisplayNameAttribute("TransitionDuration"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "TransitionEasingFunction", new DescriptionAttribute(SR.GetString("XamFinancialChart_TransitionEasingFunction_Property")), new DisplayNameAttribute("TransitionEasingFunction"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "TransitionInDuration", new DescriptionAttribute(SR.GetString("XamFinancialChart_TransitionInDuration_Property")), new DisplayNameAttribute("TransitionInDuration"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "TransitionInEasingFunction", new DescriptionAttribute(SR.GetString("XamFinancialChart_TransitionInEasingFunction_Property")), new DisplayNameAttribute("TransitionInEasingFunction"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

// Trend line group: brushes, thickness and type. FinancialChartToolbar also registers a
// TrendLineType member, with the key FinancialChartToolbar_TrendLineType_Property, so the two
// descriptions are kept apart.
builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "TrendLineBrushes", new DescriptionAttribute(SR.GetString("XamFinancialChart_TrendLineBrushes_Property")), new DisplayNameAttribute("TrendLineBrushes"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "TrendLineThickness", new DescriptionAttribute(SR.GetString("XamFinancialChart_TrendLineThickness_Property")), new DisplayNameAttribute("TrendLineThickness"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "TrendLineType", new DescriptionAttribute(SR.GetString("XamFinancialChart_TrendLineType_Property")), new DisplayNameAttribute("TrendLineType"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

// UnknownValuePlotting follows the standard pattern; the key is
// XamFinancialChart_UnknownValuePlotting_Property.
builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "UnknownValuePlotting", new DescriptionAttribute(SR.GetString("XamFinancialChart_UnknownValuePlotting_Property")), new DisplayNameAttribute("UnknownValuePlotting"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

// Viewport and WindowRect are registered next to each other, each with its own description key.
builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "Viewport", new DescriptionAttribute(SR.GetString("XamFinancialChart_Viewport_Property")), new DisplayNameAttribute("Viewport"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "WindowRect", new DescriptionAttribute(SR.GetString("XamFinancialChart_WindowRect_Property")), new DisplayNameAttribute("WindowRect"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

// DataChart is registered like any other member, with a description, a display name equal to its
// name, and the shared chart category.
builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "DataChart", new DescriptionAttribute(SR.GetString("XamFinancialChart_DataChart_Property")), new DisplayNameAttribute("DataChart"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

// AnimateSeriesWhenAxisRangeChanges has the longest key in this block,
// XamFinancialChart_AnimateSeriesWhenAxisRangeChanges_Property. The display name string must match
// the member name exactly for the entry to attach to that member.
builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "AnimateSeriesWhenAxisRangeChanges", new DescriptionAttribute(SR.GetString("XamFinancialChart_AnimateSeriesWhenAxisRangeChanges_Property")), new DisplayNameAttribute("AnimateSeriesWhenAxisRangeChanges"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

// Callout group: content, label, X and Y member paths, the items source, visibility and the
// style-updating flag. CalloutStyleUpdatingEventEnabled drops the "s" that the other callout names
// have, so its key is XamFinancialChart_CalloutStyleUpdatingEventEnabled_Property.
builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "CalloutsContentMemberPath", new DescriptionAttribute(SR.GetString("XamFinancialChart_CalloutsContentMemberPath_Property")), new DisplayNameAttribute("CalloutsContentMemberPath"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "CalloutsItemsSource", new DescriptionAttribute(SR.GetString("XamFinancialChart_CalloutsItemsSource_Property")), new DisplayNameAttribute("CalloutsItemsSource"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "CalloutsLabelMemberPath", new DescriptionAttribute(SR.GetString("XamFinancialChart_CalloutsLabelMemberPath_Property")), new DisplayNameAttribute("CalloutsLabelMemberPath"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "CalloutStyleUpdatingEventEnabled", new DescriptionAttribute(SR.GetString("XamFinancialChart_CalloutStyleUpdatingEventEnabled_Property")), new DisplayNameAttribute("CalloutStyleUpdatingEventEnabled"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "CalloutsVisible", new DescriptionAttribute(SR.GetString("XamFinancialChart_CalloutsVisible_Property")), new DisplayNameAttribute("CalloutsVisible"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "CalloutsXMemberPath", new DescriptionAttribute(SR.GetString("XamFinancialChart_CalloutsXMemberPath_Property")), new DisplayNameAttribute("CalloutsXMemberPath"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "CalloutsYMemberPath", new DescriptionAttribute(SR.GetString("XamFinancialChart_CalloutsYMemberPath_Property")), new DisplayNameAttribute("CalloutsYMemberPath"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

// Crosshair group: annotation flag, display mode and snap-to-data flag, each under its own key.
builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "CrosshairsAnnotationEnabled", new DescriptionAttribute(SR.GetString("XamFinancialChart_CrosshairsAnnotationEnabled_Property")), new DisplayNameAttribute("CrosshairsAnnotationEnabled"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "CrosshairsDisplayMode", new DescriptionAttribute(SR.GetString("XamFinancialChart_CrosshairsDisplayMode_Property")), new DisplayNameAttribute("CrosshairsDisplayMode"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "CrosshairsSnapToData", new DescriptionAttribute(SR.GetString("XamFinancialChart_CrosshairsSnapToData_Property")), new DisplayNameAttribute("CrosshairsSnapToData"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

// FinalValueAnnotationsVisible is a single flag registered with the standard chart pattern.
builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "FinalValueAnnotationsVisible", new DescriptionAttribute(SR.GetString("XamFinancialChart_FinalValueAnnotationsVisible_Property")), new DisplayNameAttribute("FinalValueAnnotationsVisible"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

// IsSeriesHighlightingEnabled uses the standard pattern; its key is
// XamFinancialChart_IsSeriesHighlightingEnabled_Property.
builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "IsSeriesHighlightingEnabled", new DescriptionAttribute(SR.GetString("XamFinancialChart_IsSeriesHighlightingEnabled_Property")), new DisplayNameAttribute("IsSeriesHighlightingEnabled"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

// ToolTipType belongs with ToolTips and ToolTipStyle above, but it is registered here. The result
// is the same either way.
builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "ToolTipType", new DescriptionAttribute(SR.GetString("XamFinancialChart_ToolTipType_Property")), new DisplayNameAttribute("ToolTipType"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

// Start of the X-axis block, which runs through XAxisTitleOpacity. The Y-axis block that follows
// it repeats the same suffixes in the same order, from Extent down to TitleOpacity. A new X-axis
// entry therefore usually needs a matching Y-axis entry with the prefix swapped in the member
// string, the display name and the key.
builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "XAxisExtent", new DescriptionAttribute(SR.GetString("XamFinancialChart_XAxisExtent_Property")), new DisplayNameAttribute("XAxisExtent"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "XAxisInverted", new DescriptionAttribute(SR.GetString("XamFinancialChart_XAxisInverted_Property")), new DisplayNameAttribute("XAxisInverted"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "XAxisLabel", new DescriptionAttribute(SR.GetString("XamFinancialChart_XAxisLabel_Property")), new DisplayNameAttribute("XAxisLabel"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "XAxisLabelAngle", new DescriptionAttribute(SR.GetString("XamFinancialChart_XAxisLabelAngle_Property")), new DisplayNameAttribute("XAxisLabelAngle"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "XAxisLabelFontFamily", new DescriptionAttribute(SR.GetString("XamFinancialChart_XAxisLabelFontFamily_Property")), new DisplayNameAttribute("XAxisLabelFontFamily"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "XAxisLabelFontSize", new DescriptionAttribute(SR.GetString("XamFinancialChart_XAxisLabelFontSize_Property")), new DisplayNameAttribute("XAxisLabelFontSize"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "XAxisLabelFontStretch", new DescriptionAttribute(SR.GetString("XamFinancialChart_XAxisLabelFontStretch_Property")), new DisplayNameAttribute("XAxisLabelFontStretch"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "XAxisLabelFontStyle", new DescriptionAttribute(SR.GetString("XamFinancialChart_XAxisLabelFontStyle_Property")), new DisplayNameAttribute("XAxisLabelFontStyle"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "XAxisLabelFontWeight", new DescriptionAttribute(SR.GetString("XamFinancialChart_XAxisLabelFontWeight_Property")), new DisplayNameAttribute("XAxisLabelFontWeight"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

// X-axis label styling continues: foreground, horizontal and vertical alignment, margin, opacity,
// padding, text decorations, wrapping and visibility. Each is a separate member entry.
builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "XAxisLabelForeground", new DescriptionAttribute(SR.GetString("XamFinancialChart_XAxisLabelForeground_Property")), new DisplayNameAttribute("XAxisLabelForeground"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "XAxisLabelHorizontalAlignment", new DescriptionAttribute(SR.GetString("XamFinancialChart_XAxisLabelHorizontalAlignment_Property")), new DisplayNameAttribute("XAxisLabelHorizontalAlignment"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "XAxisLabelMargin", new DescriptionAttribute(SR.GetString("XamFinancialChart_XAxisLabelMargin_Property")), new DisplayNameAttribute("XAxisLabelMargin"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "XAxisLabelOpacity", new DescriptionAttribute(SR.GetString("XamFinancialChart_XAxisLabelOpacity_Property")), new DisplayNameAttribute("XAxisLabelOpacity"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "XAxisLabelPadding", new DescriptionAttribute(SR.GetString("XamFinancialChart_XAxisLabelPadding_Property")), new DisplayNameAttribute("XAxisLabelPadding"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "XAxisLabelTextDecorations", new DescriptionAttribute(SR.GetString("XamFinancialChart_XAxisLabelTextDecorations_Property")), new DisplayNameAttribute("XAxisLabelTextDecorations"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "XAxisLabelTextWrapping", new DescriptionAttribute(SR.GetString("XamFinancialChart_XAxisLabelTextWrapping_Property")), new DisplayNameAttribute("XAxisLabelTextWrapping"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "XAxisLabelVerticalAlignment", new DescriptionAttribute(SR.GetString("XamFinancialChart_XAxisLabelVerticalAlignment_Property")), new DisplayNameAttribute("XAxisLabelVerticalAlignment"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "XAxisLabelVisibility", new DescriptionAttribute(SR.GetString("XamFinancialChart_XAxisLabelVisibility_Property")), new DisplayNameAttribute("XAxisLabelVisibility"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

// X-axis stroke group: major and minor strokes with their thicknesses, then strip, axis stroke,
// and tick length, stroke and thickness. The same order repeats in the Y-axis block.
builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "XAxisMajorStroke", new DescriptionAttribute(SR.GetString("XamFinancialChart_XAxisMajorStroke_Property")), new DisplayNameAttribute("XAxisMajorStroke"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "XAxisMajorStrokeThickness", new DescriptionAttribute(SR.GetString("XamFinancialChart_XAxisMajorStrokeThickness_Property")), new DisplayNameAttribute("XAxisMajorStrokeThickness"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "XAxisMinorStroke", new DescriptionAttribute(SR.GetString("XamFinancialChart_XAxisMinorStroke_Property")), new DisplayNameAttribute("XAxisMinorStroke"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "XAxisMinorStrokeThickness", new DescriptionAttribute(SR.GetString("XamFinancialChart_XAxisMinorStrokeThickness_Property")), new DisplayNameAttribute("XAxisMinorStrokeThickness"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "XAxisStrip", new DescriptionAttribute(SR.GetString("XamFinancialChart_XAxisStrip_Property")), new DisplayNameAttribute("XAxisStrip"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "XAxisStroke", new DescriptionAttribute(SR.GetString("XamFinancialChart_XAxisStroke_Property")), new DisplayNameAttribute("XAxisStroke"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "XAxisStrokeThickness", new DescriptionAttribute(SR.GetString("XamFinancialChart_XAxisStrokeThickness_Property")), new DisplayNameAttribute("XAxisStrokeThickness"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "XAxisTickLength", new DescriptionAttribute(SR.GetString("XamFinancialChart_XAxisTickLength_Property")), new DisplayNameAttribute("XAxisTickLength"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "XAxisTickStroke", new DescriptionAttribute(SR.GetString("XamFinancialChart_XAxisTickStroke_Property")), new DisplayNameAttribute("XAxisTickStroke"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "XAxisTickStrokeThickness", new DescriptionAttribute(SR.GetString("XamFinancialChart_XAxisTickStrokeThickness_Property")), new DisplayNameAttribute("XAxisTickStrokeThickness"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

// X-axis title group. Its suffixes are the title-block suffixes plus Angle and Opacity. For
// example, XAxisTitleAngle uses the key XamFinancialChart_XAxisTitleAngle_Property.
builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "XAxisTitle", new DescriptionAttribute(SR.GetString("XamFinancialChart_XAxisTitle_Property")), new DisplayNameAttribute("XAxisTitle"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "XAxisTitleAlignment", new DescriptionAttribute(SR.GetString("XamFinancialChart_XAxisTitleAlignment_Property")), new DisplayNameAttribute("XAxisTitleAlignment"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "XAxisTitleAngle", new DescriptionAttribute(SR.GetString("XamFinancialChart_XAxisTitleAngle_Property")), new DisplayNameAttribute("XAxisTitleAngle"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "XAxisTitleFontFamily", new DescriptionAttribute(SR.GetString("XamFinancialChart_XAxisTitleFontFamily_Property")), new DisplayNameAttribute("XAxisTitleFontFamily"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "XAxisTitleFontSize", new DescriptionAttribute(SR.GetString("XamFinancialChart_XAxisTitleFontSize_Property")), new DisplayNameAttribute("XAxisTitleFontSize"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "XAxisTitleFontStretch", new DescriptionAttribute(SR.GetString("XamFinancialChart_XAxisTitleFontStretch_Property")), new DisplayNameAttribute("XAxisTitleFontStretch"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "XAxisTitleFontStyle", new DescriptionAttribute(SR.GetString("XamFinancialChart_XAxisTitleFontStyle_Property")), new DisplayNameAttribute("XAxisTitleFontStyle"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "XAxisTitleFontWeight", new DescriptionAttribute(SR.GetString("XamFinancialChart_XAxisTitleFontWeight_Property")), new DisplayNameAttribute("XAxisTitleFontWeight"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "XAxisTitleForeground", new DescriptionAttribute(SR.GetString("XamFinancialChart_XAxisTitleForeground_Property")), new DisplayNameAttribute("XAxisTitleForeground"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "XAxisTitleMargin", new DescriptionAttribute(SR.GetString("XamFinancialChart_XAxisTitleMargin_Property")), new DisplayNameAttribute("XAxisTitleMargin"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "XAxisTitleOpacity", new DescriptionAttribute(SR.GetString("XamFinancialChart_XAxisTitleOpacity_Property")), new DisplayNameAttribute("XAxisTitleOpacity"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

// Start of the Y-axis block, the mirror of the X-axis block above. For example, YAxisTickLength
// sits in the same position as XAxisTickLength, and its key is
// XamFinancialChart_YAxisTickLength_Property.
builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "YAxisExtent", new DescriptionAttribute(SR.GetString("XamFinancialChart_YAxisExtent_Property")), new DisplayNameAttribute("YAxisExtent"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "YAxisInverted", new DescriptionAttribute(SR.GetString("XamFinancialChart_YAxisInverted_Property")), new DisplayNameAttribute("YAxisInverted"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "YAxisLabel", new DescriptionAttribute(SR.GetString("XamFinancialChart_YAxisLabel_Property")), new DisplayNameAttribute("YAxisLabel"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "YAxisLabelAngle", new DescriptionAttribute(SR.GetString("XamFinancialChart_YAxisLabelAngle_Property")), new DisplayNameAttribute("YAxisLabelAngle"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "YAxisLabelFontFamily", new DescriptionAttribute(SR.GetString("XamFinancialChart_YAxisLabelFontFamily_Property")), new DisplayNameAttribute("YAxisLabelFontFamily"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "YAxisLabelFontSize", new DescriptionAttribute(SR.GetString("XamFinancialChart_YAxisLabelFontSize_Property")), new DisplayNameAttribute("YAxisLabelFontSize"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "YAxisLabelFontStretch", new DescriptionAttribute(SR.GetString("XamFinancialChart_YAxisLabelFontStretch_Property")), new DisplayNameAttribute("YAxisLabelFontStretch"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "YAxisLabelFontStyle", new DescriptionAttribute(SR.GetString("XamFinancialChart_YAxisLabelFontStyle_Property")), new DisplayNameAttribute("YAxisLabelFontStyle"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "YAxisLabelFontWeight", new DescriptionAttribute(SR.GetString("XamFinancialChart_YAxisLabelFontWeight_Property")), new DisplayNameAttribute("YAxisLabelFontWeight"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

// Y-axis label foreground, alignment, margin, opacity, padding, decorations, wrapping and
// visibility, in the same order as on the X axis.
builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "YAxisLabelForeground", new DescriptionAttribute(SR.GetString("XamFinancialChart_YAxisLabelForeground_Property")), new DisplayNameAttribute("YAxisLabelForeground"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "YAxisLabelHorizontalAlignment", new DescriptionAttribute(SR.GetString("XamFinancialChart_YAxisLabelHorizontalAlignment_Property")), new DisplayNameAttribute("YAxisLabelHorizontalAlignment"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "YAxisLabelMargin", new DescriptionAttribute(SR.GetString("XamFinancialChart_YAxisLabelMargin_Property")), new DisplayNameAttribute("YAxisLabelMargin"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "YAxisLabelOpacity", new DescriptionAttribute(SR.GetString("XamFinancialChart_YAxisLabelOpacity_Property")), new DisplayNameAttribute("YAxisLabelOpacity"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "YAxisLabelPadding", new DescriptionAttribute(SR.GetString("XamFinancialChart_YAxisLabelPadding_Property")), new DisplayNameAttribute("YAxisLabelPadding"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "YAxisLabelTextDecorations", new DescriptionAttribute(SR.GetString("XamFinancialChart_YAxisLabelTextDecorations_Property")), new DisplayNameAttribute("YAxisLabelTextDecorations"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "YAxisLabelTextWrapping", new DescriptionAttribute(SR.GetString("XamFinancialChart_YAxisLabelTextWrapping_Property")), new DisplayNameAttribute("YAxisLabelTextWrapping"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "YAxisLabelVerticalAlignment", new DescriptionAttribute(SR.GetString("XamFinancialChart_YAxisLabelVerticalAlignment_Property")), new DisplayNameAttribute("YAxisLabelVerticalAlignment"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "YAxisLabelVisibility", new DescriptionAttribute(SR.GetString("XamFinancialChart_YAxisLabelVisibility_Property")), new DisplayNameAttribute("YAxisLabelVisibility"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

// Y-axis stroke and tick group, matching the X-axis group entry for entry.
builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "YAxisMajorStroke", new DescriptionAttribute(SR.GetString("XamFinancialChart_YAxisMajorStroke_Property")), new DisplayNameAttribute("YAxisMajorStroke"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "YAxisMajorStrokeThickness", new DescriptionAttribute(SR.GetString("XamFinancialChart_YAxisMajorStrokeThickness_Property")), new DisplayNameAttribute("YAxisMajorStrokeThickness"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "YAxisMinorStroke", new DescriptionAttribute(SR.GetString("XamFinancialChart_YAxisMinorStroke_Property")), new DisplayNameAttribute("YAxisMinorStroke"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "YAxisMinorStrokeThickness", new DescriptionAttribute(SR.GetString("XamFinancialChart_YAxisMinorStrokeThickness_Property")), new DisplayNameAttribute("YAxisMinorStrokeThickness"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "YAxisStrip", new DescriptionAttribute(SR.GetString("XamFinancialChart_YAxisStrip_Property")), new DisplayNameAttribute("YAxisStrip"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "YAxisStroke", new DescriptionAttribute(SR.GetString("XamFinancialChart_YAxisStroke_Property")), new DisplayNameAttribute("YAxisStroke"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "YAxisStrokeThickness", new DescriptionAttribute(SR.GetString("XamFinancialChart_YAxisStrokeThickness_Property")), new DisplayNameAttribute("YAxisStrokeThickness"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "YAxisTickLength", new DescriptionAttribute(SR.GetString("XamFinancialChart_YAxisTickLength_Property")), new DisplayNameAttribute("YAxisTickLength"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "YAxisTickStroke", new DescriptionAttribute(SR.GetString("XamFinancialChart_YAxisTickStroke_Property")), new DisplayNameAttribute("YAxisTickStroke"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "YAxisTickStrokeThickness", new DescriptionAttribute(SR.GetString("XamFinancialChart_YAxisTickStrokeThickness_Property")), new DisplayNameAttribute("YAxisTickStrokeThickness"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

// Y-axis title group, the last part of the mirrored block. It ends at YAxisTitleOpacity, just as
// the X block ends at XAxisTitleOpacity.
builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "YAxisTitle", new DescriptionAttribute(SR.GetString("XamFinancialChart_YAxisTitle_Property")), new DisplayNameAttribute("YAxisTitle"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "YAxisTitleAlignment", new DescriptionAttribute(SR.GetString("XamFinancialChart_YAxisTitleAlignment_Property")), new DisplayNameAttribute("YAxisTitleAlignment"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "YAxisTitleAngle", new DescriptionAttribute(SR.GetString("XamFinancialChart_YAxisTitleAngle_Property")), new DisplayNameAttribute("YAxisTitleAngle"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "YAxisTitleFontFamily", new DescriptionAttribute(SR.GetString("XamFinancialChart_YAxisTitleFontFamily_Property")), new DisplayNameAttribute("YAxisTitleFontFamily"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "YAxisTitleFontSize", new DescriptionAttribute(SR.GetString("XamFinancialChart_YAxisTitleFontSize_Property")), new DisplayNameAttribute("YAxisTitleFontSize"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "YAxisTitleFontStretch", new DescriptionAttribute(SR.GetString("XamFinancialChart_YAxisTitleFontStretch_Property")), new DisplayNameAttribute("YAxisTitleFontStretch"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "YAxisTitleFontStyle", new DescriptionAttribute(SR.GetString("XamFinancialChart_YAxisTitleFontStyle_Property")), new DisplayNameAttribute("YAxisTitleFontStyle"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "YAxisTitleFontWeight", new DescriptionAttribute(SR.GetString("XamFinancialChart_YAxisTitleFontWeight_Property")), new DisplayNameAttribute("YAxisTitleFontWeight"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "YAxisTitleForeground", new DescriptionAttribute(SR.GetString("XamFinancialChart_YAxisTitleForeground_Property")), new DisplayNameAttribute("YAxisTitleForeground"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "YAxisTitleMargin", new DescriptionAttribute(SR.GetString("XamFinancialChart_YAxisTitleMargin_Property")), new DisplayNameAttribute("YAxisTitleMargin"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "YAxisTitleOpacity", new DescriptionAttribute(SR.GetString("XamFinancialChart_YAxisTitleOpacity_Property")), new DisplayNameAttribute("YAxisTitleOpacity"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

// YAxisLabelLocation has no X-axis counterpart anywhere in the chart entries, so it stands outside
// the mirrored pattern.
builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "YAxisLabelLocation", new DescriptionAttribute(SR.GetString("XamFinancialChart_YAxisLabelLocation_Property")), new DisplayNameAttribute("YAxisLabelLocation"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

// Label format members come in an X and Y pair, each as Format plus FormatSpecifiers: four
// separate entries with four keys.
builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "XAxisLabelFormat", new DescriptionAttribute(SR.GetString("XamFinancialChart_XAxisLabelFormat_Property")), new DisplayNameAttribute("XAxisLabelFormat"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "XAxisLabelFormatSpecifiers", new DescriptionAttribute(SR.GetString("XamFinancialChart_XAxisLabelFormatSpecifiers_Property")), new DisplayNameAttribute("XAxisLabelFormatSpecifiers"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "YAxisLabelFormat", new DescriptionAttribute(SR.GetString("XamFinancialChart_YAxisLabelFormat_Property")), new DisplayNameAttribute("YAxisLabelFormat"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "YAxisLabelFormatSpecifiers", new DescriptionAttribute(SR.GetString("XamFinancialChart_YAxisLabelFormatSpecifiers_Property")), new DisplayNameAttribute("YAxisLabelFormatSpecifiers"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

// Y-axis numeric settings: abbreviation, actual maximum and minimum, interval, logarithmic flag
// and base, set maximum and minimum, and minor interval. On the X axis, only maximum and minimum
// values are registered, near the end of the chart block.
builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "YAxisAbbreviateLargeNumbers", new DescriptionAttribute(SR.GetString("XamFinancialChart_YAxisAbbreviateLargeNumbers_Property")), new DisplayNameAttribute("YAxisAbbreviateLargeNumbers"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "YAxisActualMaximum", new DescriptionAttribute(SR.GetString("XamFinancialChart_YAxisActualMaximum_Property")), new DisplayNameAttribute("YAxisActualMaximum"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "YAxisActualMinimum", new DescriptionAttribute(SR.GetString("XamFinancialChart_YAxisActualMinimum_Property")), new DisplayNameAttribute("YAxisActualMinimum"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "YAxisInterval", new DescriptionAttribute(SR.GetString("XamFinancialChart_YAxisInterval_Property")), new DisplayNameAttribute("YAxisInterval"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

// YAxisIsLogarithmic and YAxisLogarithmBase are registered as two independent entries, each with
// its own key.
builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "YAxisIsLogarithmic", new DescriptionAttribute(SR.GetString("XamFinancialChart_YAxisIsLogarithmic_Property")), new DisplayNameAttribute("YAxisIsLogarithmic"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "YAxisLogarithmBase", new DescriptionAttribute(SR.GetString("XamFinancialChart_YAxisLogarithmBase_Property")), new DisplayNameAttribute("YAxisLogarithmBase"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "YAxisMaximumValue", new DescriptionAttribute(SR.GetString("XamFinancialChart_YAxisMaximumValue_Property")), new DisplayNameAttribute("YAxisMaximumValue"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "YAxisMinimumValue", new DescriptionAttribute(SR.GetString("XamFinancialChart_YAxisMinimumValue_Property")), new DisplayNameAttribute("YAxisMinimumValue"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "YAxisMinorInterval", new DescriptionAttribute(SR.GetString("XamFinancialChart_YAxisMinorInterval_Property")), new DisplayNameAttribute("YAxisMinorInterval"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

// NegativeBrushes and NegativeOutlines form a pair. IndicatorNegativeBrushes, a separate member
// with its own key, follows a few entries down.
builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "NegativeBrushes", new DescriptionAttribute(SR.GetString("XamFinancialChart_NegativeBrushes_Property")), new DisplayNameAttribute("NegativeBrushes"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "NegativeOutlines", new DescriptionAttribute(SR.GetString("XamFinancialChart_NegativeOutlines_Property")), new DisplayNameAttribute("NegativeOutlines"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

// CustomIndicatorNames is a chart member. CustomIndicatorNameCollection, registered near the end,
// is a type of its own and gets only a type-level toolbox entry.
builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "CustomIndicatorNames", new DescriptionAttribute(SR.GetString("XamFinancialChart_CustomIndicatorNames_Property")), new DisplayNameAttribute("CustomIndicatorNames"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

// The chart's ChartType. FinancialChartToolbar registers a ChartType of its own, keyed
// FinancialChartToolbar_ChartType_Property, so the two are described separately.
builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "ChartType", new DescriptionAttribute(SR.GetString("XamFinancialChart_ChartType_Property")), new DisplayNameAttribute("ChartType"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

// Indicator styling: brushes, negative brushes, thickness and types. FinancialChartToolbar also
// has an IndicatorTypes member, described under its own key.
builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "IndicatorBrushes", new DescriptionAttribute(SR.GetString("XamFinancialChart_IndicatorBrushes_Property")), new DisplayNameAttribute("IndicatorBrushes"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "IndicatorNegativeBrushes", new DescriptionAttribute(SR.GetString("XamFinancialChart_IndicatorNegativeBrushes_Property")), new DisplayNameAttribute("IndicatorNegativeBrushes"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "IndicatorThickness", new DescriptionAttribute(SR.GetString("XamFinancialChart_IndicatorThickness_Property")), new DisplayNameAttribute("IndicatorThickness"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "IndicatorTypes", new DescriptionAttribute(SR.GetString("XamFinancialChart_IndicatorTypes_Property")), new DisplayNameAttribute("IndicatorTypes"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

// IsToolbarVisible uses the standard chart pattern; the toolbar's own type, FinancialChartToolbar,
// is registered separately further down.
builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "IsToolbarVisible", new DescriptionAttribute(SR.GetString("XamFinancialChart_IsToolbarVisible_Property")), new DisplayNameAttribute("IsToolbarVisible"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

// IsWindowSyncedToVisibleRange uses the standard pattern; its key is
// XamFinancialChart_IsWindowSyncedToVisibleRange_Property.
builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "IsWindowSyncedToVisibleRange", new DescriptionAttribute(SR.GetString("XamFinancialChart_IsWindowSyncedToVisibleRange_Property")), new DisplayNameAttribute("IsWindowSyncedToVisibleRange"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

// Overlay group: brushes, outlines, thickness and types. OverlayTypes is also registered on
// FinancialChartToolbar, under that type's own key.
builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "OverlayBrushes", new DescriptionAttribute(SR.GetString("XamFinancialChart_OverlayBrushes_Property")), new DisplayNameAttribute("OverlayBrushes"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "OverlayOutlines", new DescriptionAttribute(SR.GetString("XamFinancialChart_OverlayOutlines_Property")), new DisplayNameAttribute("OverlayOutlines"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "OverlayThickness", new DescriptionAttribute(SR.GetString("XamFinancialChart_OverlayThickness_Property")), new DisplayNameAttribute("OverlayThickness"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "OverlayTypes", new DescriptionAttribute(SR.GetString("XamFinancialChart_OverlayTypes_Property")), new DisplayNameAttribute("OverlayTypes"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

// Volume group: brushes, outlines, thickness and type. VolumeType is also registered on
// FinancialChartToolbar, with the key FinancialChartToolbar_VolumeType_Property.
builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "VolumeBrushes", new DescriptionAttribute(SR.GetString("XamFinancialChart_VolumeBrushes_Property")), new DisplayNameAttribute("VolumeBrushes"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "VolumeOutlines", new DescriptionAttribute(SR.GetString("XamFinancialChart_VolumeOutlines_Property")), new DisplayNameAttribute("VolumeOutlines"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "VolumeThickness", new DescriptionAttribute(SR.GetString("XamFinancialChart_VolumeThickness_Property")), new DisplayNameAttribute("VolumeThickness"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "VolumeType", new DescriptionAttribute(SR.GetString("XamFinancialChart_VolumeType_Property")), new DisplayNameAttribute("VolumeType"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

// XAxisMode and YAxisMode are a pair registered next to each other.
builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "XAxisMode", new DescriptionAttribute(SR.GetString("XamFinancialChart_XAxisMode_Property")), new DisplayNameAttribute("XAxisMode"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "YAxisMode", new DescriptionAttribute(SR.GetString("XamFinancialChart_YAxisMode_Property")), new DisplayNameAttribute("YAxisMode"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

// ZoomSliderType is registered apart from the zoom-slider stroke entries near the end of the
// block. Nothing depends on the order of these lines.
builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "ZoomSliderType", new DescriptionAttribute(SR.GetString("XamFinancialChart_ZoomSliderType_Property")), new DisplayNameAttribute("ZoomSliderType"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

// ActualRangeSelectorOptions and RangeSelectorOptions are separate members with separate keys.
// FinancialChartToolbar registers another RangeSelectorOptions, and FinancialChartRangeSelector
// registers an Options member, each under its own type's keys.
builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "ActualRangeSelectorOptions", new DescriptionAttribute(SR.GetString("XamFinancialChart_ActualRangeSelectorOptions_Property")), new DisplayNameAttribute("ActualRangeSelectorOptions"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

// Indicator setting group: display types, then long, regular, short, signal and smoothing periods,
// and multiplier. IndicatorDisplayTypes is a member here, while IndicatorDisplayTypeCollection is
// registered later as a type.
builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "IndicatorDisplayTypes", new DescriptionAttribute(SR.GetString("XamFinancialChart_IndicatorDisplayTypes_Property")), new DisplayNameAttribute("IndicatorDisplayTypes"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "IndicatorLongPeriod", new DescriptionAttribute(SR.GetString("XamFinancialChart_IndicatorLongPeriod_Property")), new DisplayNameAttribute("IndicatorLongPeriod"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "IndicatorMultiplier", new DescriptionAttribute(SR.GetString("XamFinancialChart_IndicatorMultiplier_Property")), new DisplayNameAttribute("IndicatorMultiplier"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "IndicatorPeriod", new DescriptionAttribute(SR.GetString("XamFinancialChart_IndicatorPeriod_Property")), new DisplayNameAttribute("IndicatorPeriod"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "IndicatorShortPeriod", new DescriptionAttribute(SR.GetString("XamFinancialChart_IndicatorShortPeriod_Property")), new DisplayNameAttribute("IndicatorShortPeriod"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "IndicatorSignalPeriod", new DescriptionAttribute(SR.GetString("XamFinancialChart_IndicatorSignalPeriod_Property")), new DisplayNameAttribute("IndicatorSignalPeriod"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "IndicatorSmoothingPeriod", new DescriptionAttribute(SR.GetString("XamFinancialChart_IndicatorSmoothingPeriod_Property")), new DisplayNameAttribute("IndicatorSmoothingPeriod"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "RangeSelectorOptions", new DescriptionAttribute(SR.GetString("XamFinancialChart_RangeSelectorOptions_Property")), new DisplayNameAttribute("RangeSelectorOptions"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

// FinancialChartLegend and IsLegendVisible sit together, apart from the Legend entry near the top
// of the block.
builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "FinancialChartLegend", new DescriptionAttribute(SR.GetString("XamFinancialChart_FinancialChartLegend_Property")), new DisplayNameAttribute("FinancialChartLegend"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "IsLegendVisible", new DescriptionAttribute(SR.GetString("XamFinancialChart_IsLegendVisible_Property")), new DisplayNameAttribute("IsLegendVisible"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

// Zoom-slider X-axis major stroke and its thickness, keyed
// XamFinancialChart_ZoomSliderXAxisMajorStroke_Property and
// XamFinancialChart_ZoomSliderXAxisMajorStrokeThickness_Property.
builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "ZoomSliderXAxisMajorStroke", new DescriptionAttribute(SR.GetString("XamFinancialChart_ZoomSliderXAxisMajorStroke_Property")), new DisplayNameAttribute("ZoomSliderXAxisMajorStroke"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "ZoomSliderXAxisMajorStrokeThickness", new DescriptionAttribute(SR.GetString("XamFinancialChart_ZoomSliderXAxisMajorStrokeThickness_Property")), new DisplayNameAttribute("ZoomSliderXAxisMajorStrokeThickness"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

// The last chart entries: XAxisBreaks, then X-axis maximum and minimum values. These pair with the
// Y-axis maximum and minimum entries registered earlier.
builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "XAxisBreaks", new DescriptionAttribute(SR.GetString("XamFinancialChart_XAxisBreaks_Property")), new DisplayNameAttribute("XAxisBreaks"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "XAxisMaximumValue", new DescriptionAttribute(SR.GetString("XamFinancialChart_XAxisMaximumValue_Property")), new DisplayNameAttribute("XAxisMaximumValue"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.XamFinancialChart", "XAxisMinimumValue", new DescriptionAttribute(SR.GetString("XamFinancialChart_XAxisMinimumValue_Property")), new DisplayNameAttribute("XAxisMinimumValue"), DesignMetadataHelper.CreateCategory(SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart"));

// From here on, every type is registered with hideFromToolbox true and
// couldBeAddedToToolboxManually false. In Visual Studio with the enum found, each one gets a new
// Disabled behavior attribute. In Visual Studio without it, each gets the shared No instance. In
// any other process, only the last argument decides.
toolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(currentRunningProcessIsVs, supportsToolboxBrowsableBehavior, true, false,
					!String.IsNullOrEmpty(""));

// FinancialChartEnumPickerVisualData gets its toolbox entry first, then its members.
builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.FinancialChartEnumPickerVisualData",
							toolboxBrowsableAttribute);

// Member entries for types other than the chart carry only a description and a display name; no
// category is passed. The key prefix switches to the type's short name, here
// FinancialChartEnumPickerVisualData_Items_Property.
builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.FinancialChartEnumPickerVisualData", "Items", new DescriptionAttribute(SR.GetString("FinancialChartEnumPickerVisualData_Items_Property")), new DisplayNameAttribute("Items"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.FinancialChartEnumPickerVisualData", "SelectedItem", new DescriptionAttribute(SR.GetString("FinancialChartEnumPickerVisualData_SelectedItem_Property")), new DisplayNameAttribute("SelectedItem"));

// Layout members Left, Top, Width and Height, plus IsVisible below. Other types use the same
// display names, but keys are prefixed by the type name, so each stays distinct.
builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.FinancialChartEnumPickerVisualData", "Left", new DescriptionAttribute(SR.GetString("FinancialChartEnumPickerVisualData_Left_Property")), new DisplayNameAttribute("Left"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.FinancialChartEnumPickerVisualData", "Top", new DescriptionAttribute(SR.GetString("FinancialChartEnumPickerVisualData_Top_Property")), new DisplayNameAttribute("Top"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.FinancialChartEnumPickerVisualData", "Width", new DescriptionAttribute(SR.GetString("FinancialChartEnumPickerVisualData_Width_Property")), new DisplayNameAttribute("Width"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.FinancialChartEnumPickerVisualData", "Height", new DescriptionAttribute(SR.GetString("FinancialChartEnumPickerVisualData_Height_Property")), new DisplayNameAttribute("Height"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.FinancialChartEnumPickerVisualData", "IsVisible", new DescriptionAttribute(SR.GetString("FinancialChartEnumPickerVisualData_IsVisible_Property")), new DisplayNameAttribute("IsVisible"));
// The toolbox attribute is recomputed for the next type rather than reused. With behavior support,
// this gives a new attribute instance for each type.
toolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(currentRunningProcessIsVs, supportsToolboxBrowsableBehavior, true, false,
					!String.IsNullOrEmpty(""));

// FinancialChartEnumCollectionPickerVisualData: a type-level toolbox entry, then members with no
// category.
builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.FinancialChartEnumCollectionPickerVisualData",
							toolboxBrowsableAttribute);

// Items and SelectedItems; the key uses the collection picker's prefix, for example
// FinancialChartEnumCollectionPickerVisualData_SelectedItems_Property.
builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.FinancialChartEnumCollectionPickerVisualData", "Items", new DescriptionAttribute(SR.GetString("FinancialChartEnumCollectionPickerVisualData_Items_Property")), new DisplayNameAttribute("Items"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.FinancialChartEnumCollectionPickerVisualData", "SelectedItems", new DescriptionAttribute(SR.GetString("FinancialChartEnumCollectionPickerVisualData_SelectedItems_Property")), new DisplayNameAttribute("SelectedItems"));

// Picker and button positions are each split into Left, Top, Width and Height, prefixed by Picker
// or Button. The type also has plain Width and Height entries below.
builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.FinancialChartEnumCollectionPickerVisualData", "PickerLeft", new DescriptionAttribute(SR.GetString("FinancialChartEnumCollectionPickerVisualData_PickerLeft_Property")), new DisplayNameAttribute("PickerLeft"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.FinancialChartEnumCollectionPickerVisualData", "PickerTop", new DescriptionAttribute(SR.GetString("FinancialChartEnumCollectionPickerVisualData_PickerTop_Property")), new DisplayNameAttribute("PickerTop"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.FinancialChartEnumCollectionPickerVisualData", "PickerWidth", new DescriptionAttribute(SR.GetString("FinancialChartEnumCollectionPickerVisualData_PickerWidth_Property")), new DisplayNameAttribute("PickerWidth"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.FinancialChartEnumCollectionPickerVisualData", "PickerHeight", new DescriptionAttribute(SR.GetString("FinancialChartEnumCollectionPickerVisualData_PickerHeight_Property")), new DisplayNameAttribute("PickerHeight"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.FinancialChartEnumCollectionPickerVisualData", "ButtonLeft", new DescriptionAttribute(SR.GetString("FinancialChartEnumCollectionPickerVisualData_ButtonLeft_Property")), new DisplayNameAttribute("ButtonLeft"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.FinancialChartEnumCollectionPickerVisualData", "ButtonTop", new DescriptionAttribute(SR.GetString("FinancialChartEnumCollectionPickerVisualData_ButtonTop_Property")), new DisplayNameAttribute("ButtonTop"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.FinancialChartEnumCollectionPickerVisualData", "ButtonWidth", new DescriptionAttribute(SR.GetString("FinancialChartEnumCollectionPickerVisualData_ButtonWidth_Property")), new DisplayNameAttribute("ButtonWidth"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.FinancialChartEnumCollectionPickerVisualData", "ButtonHeight", new DescriptionAttribute(SR.GetString("FinancialChartEnumCollectionPickerVisualData_ButtonHeight_Property")), new DisplayNameAttribute("ButtonHeight"));

// Plain Width and Height for the whole collection picker, separate from the Picker and Button
// sizes above.
builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.FinancialChartEnumCollectionPickerVisualData", "Width", new DescriptionAttribute(SR.GetString("FinancialChartEnumCollectionPickerVisualData_Width_Property")), new DisplayNameAttribute("Width"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.FinancialChartEnumCollectionPickerVisualData", "Height", new DescriptionAttribute(SR.GetString("FinancialChartEnumCollectionPickerVisualData_Height_Property")), new DisplayNameAttribute("Height"));

// IsVisible and IsPickerVisible are two separate flags with separate keys.
builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.FinancialChartEnumCollectionPickerVisualData", "IsVisible", new DescriptionAttribute(SR.GetString("FinancialChartEnumCollectionPickerVisualData_IsVisible_Property")), new DisplayNameAttribute("IsVisible"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.FinancialChartEnumCollectionPickerVisualData", "IsPickerVisible", new DescriptionAttribute(SR.GetString("FinancialChartEnumCollectionPickerVisualData_IsPickerVisible_Property")), new DisplayNameAttribute("IsPickerVisible"));
// Same hidden toolbox settings again, for the range selector visual data type.
toolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(currentRunningProcessIsVs, supportsToolboxBrowsableBehavior, true, false,
					!String.IsNullOrEmpty(""));

// FinancialChartRangeSelectorVisualData: a type-level entry, then its members.
builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.FinancialChartRangeSelectorVisualData",
							toolboxBrowsableAttribute);

// From and To, then ButtonsVisible and IsVisible, each keyed under the
// FinancialChartRangeSelectorVisualData_ prefix.
builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.FinancialChartRangeSelectorVisualData", "From", new DescriptionAttribute(SR.GetString("FinancialChartRangeSelectorVisualData_From_Property")), new DisplayNameAttribute("From"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.FinancialChartRangeSelectorVisualData", "To", new DescriptionAttribute(SR.GetString("FinancialChartRangeSelectorVisualData_To_Property")), new DisplayNameAttribute("To"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.FinancialChartRangeSelectorVisualData", "ButtonsVisible", new DescriptionAttribute(SR.GetString("FinancialChartRangeSelectorVisualData_ButtonsVisible_Property")), new DisplayNameAttribute("ButtonsVisible"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.FinancialChartRangeSelectorVisualData", "IsVisible", new DescriptionAttribute(SR.GetString("FinancialChartRangeSelectorVisualData_IsVisible_Property")), new DisplayNameAttribute("IsVisible"));

// Positions of the From and To parts: FromLeft, FromTop, ToLeft, ToTop. Their sizes come later as
// FromWidth, FromHeight, ToWidth, ToHeight.
builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.FinancialChartRangeSelectorVisualData", "FromLeft", new DescriptionAttribute(SR.GetString("FinancialChartRangeSelectorVisualData_FromLeft_Property")), new DisplayNameAttribute("FromLeft"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.FinancialChartRangeSelectorVisualData", "FromTop", new DescriptionAttribute(SR.GetString("FinancialChartRangeSelectorVisualData_FromTop_Property")), new DisplayNameAttribute("FromTop"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.FinancialChartRangeSelectorVisualData", "ToLeft", new DescriptionAttribute(SR.GetString("FinancialChartRangeSelectorVisualData_ToLeft_Property")), new DisplayNameAttribute("ToLeft"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.FinancialChartRangeSelectorVisualData", "ToTop", new DescriptionAttribute(SR.GetString("FinancialChartRangeSelectorVisualData_ToTop_Property")), new DisplayNameAttribute("ToTop"));

// Plural members such as ButtonLabels, ButtonsChecked, ButtonLefts, ButtonTops, ButtonWidths and
// ButtonHeights are registered like any other member. The plural names must match the real member
// names exactly.
builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.FinancialChartRangeSelectorVisualData", "ButtonLabels", new DescriptionAttribute(SR.GetString("FinancialChartRangeSelectorVisualData_ButtonLabels_Property")), new DisplayNameAttribute("ButtonLabels"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.FinancialChartRangeSelectorVisualData", "ButtonsChecked", new DescriptionAttribute(SR.GetString("FinancialChartRangeSelectorVisualData_ButtonsChecked_Property")), new DisplayNameAttribute("ButtonsChecked"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.FinancialChartRangeSelectorVisualData", "ButtonLefts", new DescriptionAttribute(SR.GetString("FinancialChartRangeSelectorVisualData_ButtonLefts_Property")), new DisplayNameAttribute("ButtonLefts"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.FinancialChartRangeSelectorVisualData", "ButtonTops", new DescriptionAttribute(SR.GetString("FinancialChartRangeSelectorVisualData_ButtonTops_Property")), new DisplayNameAttribute("ButtonTops"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.FinancialChartRangeSelectorVisualData", "ButtonWidths", new DescriptionAttribute(SR.GetString("FinancialChartRangeSelectorVisualData_ButtonWidths_Property")), new DisplayNameAttribute("ButtonWidths"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.FinancialChartRangeSelectorVisualData", "ButtonHeights", new DescriptionAttribute(SR.GetString("FinancialChartRangeSelectorVisualData_ButtonHeights_Property")), new DisplayNameAttribute("ButtonHeights"));

// The range selector's overall Left, Top, Width and Height. These reuse display names from the
// enum picker but get keys with this type's own prefix.
builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.FinancialChartRangeSelectorVisualData", "Left", new DescriptionAttribute(SR.GetString("FinancialChartRangeSelectorVisualData_Left_Property")), new DisplayNameAttribute("Left"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.FinancialChartRangeSelectorVisualData", "Top", new DescriptionAttribute(SR.GetString("FinancialChartRangeSelectorVisualData_Top_Property")), new DisplayNameAttribute("Top"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.FinancialChartRangeSelectorVisualData", "Width", new DescriptionAttribute(SR.GetString("FinancialChartRangeSelectorVisualData_Width_Property")), new DisplayNameAttribute("Width"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.FinancialChartRangeSelectorVisualData", "Height", new DescriptionAttribute(SR.GetString("FinancialChartRangeSelectorVisualData_Height_Property")), new DisplayNameAttribute("Height"));

// Sizes of the From and To parts, matching the positions registered above.
builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.FinancialChartRangeSelectorVisualData", "FromWidth", new DescriptionAttribute(SR.GetString("FinancialChartRangeSelectorVisualData_FromWidth_Property")), new DisplayNameAttribute("FromWidth"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.FinancialChartRangeSelectorVisualData", "FromHeight", new DescriptionAttribute(SR.GetString("FinancialChartRangeSelectorVisualData_FromHeight_Property")), new DisplayNameAttribute("FromHeight"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.FinancialChartRangeSelectorVisualData", "ToWidth", new DescriptionAttribute(SR.GetString("FinancialChartRangeSelectorVisualData_ToWidth_Property")), new DisplayNameAttribute("ToWidth"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.FinancialChartRangeSelectorVisualData", "ToHeight", new DescriptionAttribute(SR.GetString("FinancialChartRangeSelectorVisualData_ToHeight_Property")), new DisplayNameAttribute("ToHeight"));

// Visibility flags for the From and To parts close this type's block.
builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.FinancialChartRangeSelectorVisualData", "FromVisible", new DescriptionAttribute(SR.GetString("FinancialChartRangeSelectorVisualData_FromVisible_Property")), new DisplayNameAttribute("FromVisible"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.FinancialChartRangeSelectorVisualData", "ToVisible", new DescriptionAttribute(SR.GetString("FinancialChartRangeSelectorVisualData_ToVisible_Property")), new DisplayNameAttribute("ToVisible"));
// Hidden toolbox setting for the toolbar visual data type.
toolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(currentRunningProcessIsVs, supportsToolboxBrowsableBehavior, true, false,
					!String.IsNullOrEmpty(""));

// FinancialChartToolbarVisualData has a toolbox entry and two members.
builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.FinancialChartToolbarVisualData",
							toolboxBrowsableAttribute);

// ChartTypePicker and RangeSelector are the toolbar visual data's two members, keyed
// FinancialChartToolbarVisualData_ChartTypePicker_Property and
// FinancialChartToolbarVisualData_RangeSelector_Property.
builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.FinancialChartToolbarVisualData", "ChartTypePicker", new DescriptionAttribute(SR.GetString("FinancialChartToolbarVisualData_ChartTypePicker_Property")), new DisplayNameAttribute("ChartTypePicker"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.FinancialChartToolbarVisualData", "RangeSelector", new DescriptionAttribute(SR.GetString("FinancialChartToolbarVisualData_RangeSelector_Property")), new DisplayNameAttribute("RangeSelector"));
// Hidden toolbox setting for the chart-level visual data type.
toolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(currentRunningProcessIsVs, supportsToolboxBrowsableBehavior, true, false,
					!String.IsNullOrEmpty(""));

// FinancialChartVisualData: a toolbox entry, then its members.
builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.FinancialChartVisualData",
							toolboxBrowsableAttribute);

// Sub-chart members: MainChart, VolumeChart, IndicatorCharts, Toolbar and ZoomChart. Their
// positions follow below.
builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.FinancialChartVisualData", "MainChart", new DescriptionAttribute(SR.GetString("FinancialChartVisualData_MainChart_Property")), new DisplayNameAttribute("MainChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.FinancialChartVisualData", "VolumeChart", new DescriptionAttribute(SR.GetString("FinancialChartVisualData_VolumeChart_Property")), new DisplayNameAttribute("VolumeChart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.FinancialChartVisualData", "IndicatorCharts", new DescriptionAttribute(SR.GetString("FinancialChartVisualData_IndicatorCharts_Property")), new DisplayNameAttribute("IndicatorCharts"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.FinancialChartVisualData", "Toolbar", new DescriptionAttribute(SR.GetString("FinancialChartVisualData_Toolbar_Property")), new DisplayNameAttribute("Toolbar"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.FinancialChartVisualData", "ZoomChart", new DescriptionAttribute(SR.GetString("FinancialChartVisualData_ZoomChart_Property")), new DisplayNameAttribute("ZoomChart"));

// Position pairs for each part. IndicatorChartLefts and IndicatorChartTops are plural, to match
// IndicatorCharts, while the other parts have single Left and Top entries.
builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.FinancialChartVisualData", "MainChartLeft", new DescriptionAttribute(SR.GetString("FinancialChartVisualData_MainChartLeft_Property")), new DisplayNameAttribute("MainChartLeft"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.FinancialChartVisualData", "MainChartTop", new DescriptionAttribute(SR.GetString("FinancialChartVisualData_MainChartTop_Property")), new DisplayNameAttribute("MainChartTop"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.FinancialChartVisualData", "VolumeChartLeft", new DescriptionAttribute(SR.GetString("FinancialChartVisualData_VolumeChartLeft_Property")), new DisplayNameAttribute("VolumeChartLeft"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.FinancialChartVisualData", "VolumeChartTop", new DescriptionAttribute(SR.GetString("FinancialChartVisualData_VolumeChartTop_Property")), new DisplayNameAttribute("VolumeChartTop"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.FinancialChartVisualData", "IndicatorChartLefts", new DescriptionAttribute(SR.GetString("FinancialChartVisualData_IndicatorChartLefts_Property")), new DisplayNameAttribute("IndicatorChartLefts"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.FinancialChartVisualData", "IndicatorChartTops", new DescriptionAttribute(SR.GetString("FinancialChartVisualData_IndicatorChartTops_Property")), new DisplayNameAttribute("IndicatorChartTops"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.FinancialChartVisualData", "ZoomChartLeft", new DescriptionAttribute(SR.GetString("FinancialChartVisualData_ZoomChartLeft_Property")), new DisplayNameAttribute("ZoomChartLeft"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.FinancialChartVisualData", "ZoomChartTop", new DescriptionAttribute(SR.GetString("FinancialChartVisualData_ZoomChartTop_Property")), new DisplayNameAttribute("ZoomChartTop"));

// The toolbar's full box: Left, Top, Width and Height. The legend box below has the same four.
builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.FinancialChartVisualData", "ToolbarLeft", new DescriptionAttribute(SR.GetString("FinancialChartVisualData_ToolbarLeft_Property")), new DisplayNameAttribute("ToolbarLeft"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.FinancialChartVisualData", "ToolbarTop", new DescriptionAttribute(SR.GetString("FinancialChartVisualData_ToolbarTop_Property")), new DisplayNameAttribute("ToolbarTop"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.FinancialChartVisualData", "ToolbarWidth", new DescriptionAttribute(SR.GetString("FinancialChartVisualData_ToolbarWidth_Property")), new DisplayNameAttribute("ToolbarWidth"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.FinancialChartVisualData", "ToolbarHeight", new DescriptionAttribute(SR.GetString("FinancialChartVisualData_ToolbarHeight_Property")), new DisplayNameAttribute("ToolbarHeight"));

// The legend's box, followed by a Legend member. That member shares its display name with the
// chart's Legend entry, but its key is FinancialChartVisualData_Legend_Property.
builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.FinancialChartVisualData", "LegendLeft", new DescriptionAttribute(SR.GetString("FinancialChartVisualData_LegendLeft_Property")), new DisplayNameAttribute("LegendLeft"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.FinancialChartVisualData", "LegendTop", new DescriptionAttribute(SR.GetString("FinancialChartVisualData_LegendTop_Property")), new DisplayNameAttribute("LegendTop"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.FinancialChartVisualData", "LegendWidth", new DescriptionAttribute(SR.GetString("FinancialChartVisualData_LegendWidth_Property")), new DisplayNameAttribute("LegendWidth"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.FinancialChartVisualData", "LegendHeight", new DescriptionAttribute(SR.GetString("FinancialChartVisualData_LegendHeight_Property")), new DisplayNameAttribute("LegendHeight"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.FinancialChartVisualData", "Legend", new DescriptionAttribute(SR.GetString("FinancialChartVisualData_Legend_Property")), new DisplayNameAttribute("Legend"));
// Hidden toolbox setting for IndicatorDisplayTypeCollection.
toolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(currentRunningProcessIsVs, supportsToolboxBrowsableBehavior, true, false,
					!String.IsNullOrEmpty(""));

// Only the type-level entry is added for IndicatorDisplayTypeCollection; no member entries follow.
builder.AddCustomAttributes("Infragistics.Controls.Charts.IndicatorDisplayTypeCollection",
							toolboxBrowsableAttribute);
// Hidden toolbox setting for FinancialChartCustomIndicatorHandler.
toolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(currentRunningProcessIsVs, supportsToolboxBrowsableBehavior, true, false,
					!String.IsNullOrEmpty(""));

// The handler type also gets only a type-level toolbox entry.
builder.AddCustomAttributes("Infragistics.Controls.Charts.FinancialChartCustomIndicatorHandler",
							toolboxBrowsableAttribute);
// Hidden toolbox setting for the custom-indicator argument type.
toolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(currentRunningProcessIsVs, supportsToolboxBrowsableBehavior, true, false,
					!String.IsNullOrEmpty(""));

// FinancialChartCustomIndicatorArgs: a toolbox entry, then three members.
builder.AddCustomAttributes("Infragistics.Controls.Charts.FinancialChartCustomIndicatorArgs",
							toolboxBrowsableAttribute);

// Index, IndicatorInfo and Series, keyed under the FinancialChartCustomIndicatorArgs_ prefix, with
// no category.
builder.AddCustomAttributes("Infragistics.Controls.Charts.FinancialChartCustomIndicatorArgs", "Index", new DescriptionAttribute(SR.GetString("FinancialChartCustomIndicatorArgs_Index_Property")), new DisplayNameAttribute("Index"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.FinancialChartCustomIndicatorArgs", "IndicatorInfo", new DescriptionAttribute(SR.GetString("FinancialChartCustomIndicatorArgs_IndicatorInfo_Property")), new DisplayNameAttribute("IndicatorInfo"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.FinancialChartCustomIndicatorArgs", "Series", new DescriptionAttribute(SR.GetString("FinancialChartCustomIndicatorArgs_Series_Property")), new DisplayNameAttribute("Series"));
// Hidden toolbox setting for the range-selector option collection.
toolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(currentRunningProcessIsVs, supportsToolboxBrowsableBehavior, true, false,
					!String.IsNullOrEmpty(""));

// FinancialChartRangeSelectorOptionCollection gets only a type-level entry.
builder.AddCustomAttributes("Infragistics.Controls.Charts.FinancialChartRangeSelectorOptionCollection",
							toolboxBrowsableAttribute);
// Hidden toolbox setting for the overlay type collection.
toolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(currentRunningProcessIsVs, supportsToolboxBrowsableBehavior, true, false,
					!String.IsNullOrEmpty(""));

// FinancialOverlayTypeCollection gets only a type-level entry.
builder.AddCustomAttributes("Infragistics.Controls.Charts.FinancialOverlayTypeCollection",
							toolboxBrowsableAttribute);
// Hidden toolbox setting for the indicator type collection.
toolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(currentRunningProcessIsVs, supportsToolboxBrowsableBehavior, true, false,
					!String.IsNullOrEmpty(""));

// FinancialIndicatorTypeCollection gets only a type-level entry.
builder.AddCustomAttributes("Infragistics.Controls.Charts.FinancialIndicatorTypeCollection",
							toolboxBrowsableAttribute);
// Hidden toolbox setting for the toolbar control.
toolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(currentRunningProcessIsVs, supportsToolboxBrowsableBehavior, true, false,
					!String.IsNullOrEmpty(""));

// FinancialChartToolbar is hidden from the toolbox like the other helper types; only
// XamFinancialChart is visible.
builder.AddCustomAttributes("Infragistics.Controls.Charts.FinancialChartToolbar",
							toolboxBrowsableAttribute);

// The toolbar's members reuse names found on the chart, such as IndicatorTypes, OverlayTypes,
// TrendLineType, VolumeType, ChartType and RangeSelectorOptions. Their keys start with
// FinancialChartToolbar_, so editing a chart description does not change the toolbar's.
builder.AddCustomAttributes("Infragistics.Controls.Charts.FinancialChartToolbar", "IndicatorTypes", new DescriptionAttribute(SR.GetString("FinancialChartToolbar_IndicatorTypes_Property")), new DisplayNameAttribute("IndicatorTypes"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.FinancialChartToolbar", "OverlayTypes", new DescriptionAttribute(SR.GetString("FinancialChartToolbar_OverlayTypes_Property")), new DisplayNameAttribute("OverlayTypes"));

// Range and selection bounds: RangeStart, RangeEnd, SelectionStart and SelectionEnd.
// FinancialChartRangeSelector registers the same four names under its own keys.
builder.AddCustomAttributes("Infragistics.Controls.Charts.FinancialChartToolbar", "RangeStart", new DescriptionAttribute(SR.GetString("FinancialChartToolbar_RangeStart_Property")), new DisplayNameAttribute("RangeStart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.FinancialChartToolbar", "RangeEnd", new DescriptionAttribute(SR.GetString("FinancialChartToolbar_RangeEnd_Property")), new DisplayNameAttribute("RangeEnd"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.FinancialChartToolbar", "SelectionStart", new DescriptionAttribute(SR.GetString("FinancialChartToolbar_SelectionStart_Property")), new DisplayNameAttribute("SelectionStart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.FinancialChartToolbar", "SelectionEnd", new DescriptionAttribute(SR.GetString("FinancialChartToolbar_SelectionEnd_Property")), new DisplayNameAttribute("SelectionEnd"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.FinancialChartToolbar", "RangeSelectorOptions", new DescriptionAttribute(SR.GetString("FinancialChartToolbar_RangeSelectorOptions_Property")), new DisplayNameAttribute("RangeSelectorOptions"));

// Command members IndicatorMenuItemCommand and ChartTypeMenuItemCommand. The command types
// themselves are registered at the end, with toolbox entries only.
builder.AddCustomAttributes("Infragistics.Controls.Charts.FinancialChartToolbar", "IndicatorMenuItemCommand", new DescriptionAttribute(SR.GetString("FinancialChartToolbar_IndicatorMenuItemCommand_Property")), new DisplayNameAttribute("IndicatorMenuItemCommand"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.FinancialChartToolbar", "ChartTypeMenuItemCommand", new DescriptionAttribute(SR.GetString("FinancialChartToolbar_ChartTypeMenuItemCommand_Property")), new DisplayNameAttribute("ChartTypeMenuItemCommand"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.FinancialChartToolbar", "TrendLineType", new DescriptionAttribute(SR.GetString("FinancialChartToolbar_TrendLineType_Property")), new DisplayNameAttribute("TrendLineType"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.FinancialChartToolbar", "VolumeType", new DescriptionAttribute(SR.GetString("FinancialChartToolbar_VolumeType_Property")), new DisplayNameAttribute("VolumeType"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.FinancialChartToolbar", "ChartType", new DescriptionAttribute(SR.GetString("FinancialChartToolbar_ChartType_Property")), new DisplayNameAttribute("ChartType"));
// Hidden toolbox setting for the range selector control.
toolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(currentRunningProcessIsVs, supportsToolboxBrowsableBehavior, true, false,
					!String.IsNullOrEmpty(""));

// FinancialChartRangeSelector: a toolbox entry, then five members.
builder.AddCustomAttributes("Infragistics.Controls.Charts.FinancialChartRangeSelector",
							toolboxBrowsableAttribute);

// The same bound names as on the toolbar, keyed with the FinancialChartRangeSelector_ prefix, for
// example FinancialChartRangeSelector_SelectionEnd_Property.
builder.AddCustomAttributes("Infragistics.Controls.Charts.FinancialChartRangeSelector", "RangeStart", new DescriptionAttribute(SR.GetString("FinancialChartRangeSelector_RangeStart_Property")), new DisplayNameAttribute("RangeStart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.FinancialChartRangeSelector", "RangeEnd", new DescriptionAttribute(SR.GetString("FinancialChartRangeSelector_RangeEnd_Property")), new DisplayNameAttribute("RangeEnd"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.FinancialChartRangeSelector", "SelectionStart", new DescriptionAttribute(SR.GetString("FinancialChartRangeSelector_SelectionStart_Property")), new DisplayNameAttribute("SelectionStart"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.FinancialChartRangeSelector", "SelectionEnd", new DescriptionAttribute(SR.GetString("FinancialChartRangeSelector_SelectionEnd_Property")), new DisplayNameAttribute("SelectionEnd"));

// Options is this type's only option member. Its key is
// FinancialChartRangeSelector_Options_Property.
builder.AddCustomAttributes("Infragistics.Controls.Charts.FinancialChartRangeSelector", "Options", new DescriptionAttribute(SR.GetString("FinancialChartRangeSelector_Options_Property")), new DisplayNameAttribute("Options"));
// Hidden toolbox setting for the custom indicator name collection.
toolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(currentRunningProcessIsVs, supportsToolboxBrowsableBehavior, true, false,
					!String.IsNullOrEmpty(""));

// CustomIndicatorNameCollection gets only a type-level entry.
builder.AddCustomAttributes("Infragistics.Controls.Charts.CustomIndicatorNameCollection",
							toolboxBrowsableAttribute);
// Hidden toolbox setting for the indicator menu item.
toolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(currentRunningProcessIsVs, supportsToolboxBrowsableBehavior, true, false,
					!String.IsNullOrEmpty(""));

// FinancialChartIndicatorMenuItem: a toolbox entry, then five members.
builder.AddCustomAttributes("Infragistics.Controls.Charts.FinancialChartIndicatorMenuItem",
							toolboxBrowsableAttribute);

// Content, Indentation, Label, Type and IsChecked, keyed under the
// FinancialChartIndicatorMenuItem_ prefix.
builder.AddCustomAttributes("Infragistics.Controls.Charts.FinancialChartIndicatorMenuItem", "Content", new DescriptionAttribute(SR.GetString("FinancialChartIndicatorMenuItem_Content_Property")), new DisplayNameAttribute("Content"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.FinancialChartIndicatorMenuItem", "Indentation", new DescriptionAttribute(SR.GetString("FinancialChartIndicatorMenuItem_Indentation_Property")), new DisplayNameAttribute("Indentation"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.FinancialChartIndicatorMenuItem", "Label", new DescriptionAttribute(SR.GetString("FinancialChartIndicatorMenuItem_Label_Property")), new DisplayNameAttribute("Label"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.FinancialChartIndicatorMenuItem", "Type", new DescriptionAttribute(SR.GetString("FinancialChartIndicatorMenuItem_Type_Property")), new DisplayNameAttribute("Type"));

builder.AddCustomAttributes("Infragistics.Controls.Charts.FinancialChartIndicatorMenuItem", "IsChecked", new DescriptionAttribute(SR.GetString("FinancialChartIndicatorMenuItem_IsChecked_Property")), new DisplayNameAttribute("IsChecked"));
// Hidden toolbox setting for the menu item collection.
toolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(currentRunningProcessIsVs, supportsToolboxBrowsableBehavior, true, false,
					!String.IsNullOrEmpty(""));

// FinancialChartIndicatorMenuItems gets only a type-level entry.
builder.AddCustomAttributes("Infragistics.Controls.Charts.FinancialChartIndicatorMenuItems",
							toolboxBrowsableAttribute);
// Hidden toolbox setting for the chart-type menu command.
toolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(currentRunningProcessIsVs, supportsToolboxBrowsableBehavior, true, false,
					!String.IsNullOrEmpty(""));

// FinancialChartTypeMenuItemCommand gets only a type-level entry.
builder.AddCustomAttributes("Infragistics.Controls.Charts.FinancialChartTypeMenuItemCommand",
							toolboxBrowsableAttribute);
// Hidden toolbox setting for the last type registered.
toolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(currentRunningProcessIsVs, supportsToolboxBrowsableBehavior, true, false,
					!String.IsNullOrEmpty(""));

// FinancialChartIndicatorMenuItemCommand gets only a type-level entry and is the final
// registration before the table is built.
builder.AddCustomAttributes("Infragistics.Controls.Charts.FinancialChartIndicatorMenuItemCommand",
							toolboxBrowsableAttribute);
				// Builds the table from every entry added above. Because the getter starts from a
				// new builder each time, each read returns a separate table.
				return builder.CreateTable();
			}
		}
	}
}
