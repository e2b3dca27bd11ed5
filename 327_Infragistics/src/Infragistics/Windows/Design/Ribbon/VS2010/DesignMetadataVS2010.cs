/*
 * Builds the design-time attribute table that a Visual Studio designer reads for the ribbon
 * controls, and registers a smart-tag panel for each of twelve ribbon types along the way. The
 * getter takes a builder from DesignMetadataHelper and adds a default initializer for XamRibbon.
 * It then passes one panel-building callback per type to SmartTagAdornerProvider.Register, pairs
 * the adorner and context-menu provider features with the same twelve type names, and adds further
 * features and alternate-content property markers. Two local delegates hold the shared logic for
 * adding tools and swapping the items panel, and the RibbonGroup callbacks capture them. Each read
 * of the property repeats all of these Register calls and builds a new table.
 */
using System;
using System.Collections.ObjectModel;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Media;

using Microsoft.VisualStudio.DesignTools.Extensibility;
using Microsoft.VisualStudio.DesignTools.Extensibility.Features;
using Microsoft.VisualStudio.DesignTools.Extensibility.Metadata;
using Microsoft.VisualStudio.DesignTools.Extensibility.Model;
using Microsoft.VisualStudio.DesignTools.Extensibility.PropertyEditing;

namespace Infragistics.Windows.Design.Ribbon.VS2010
{
	/// <summary>
	/// Exposes the ribbon design metadata through IProvideAttributeTable, the single member the
	/// designer queries.
	/// </summary>
	internal class DesignMetadataVS2010 : IProvideAttributeTable
	{
		#region IProvideAttributeTable Members

		/// <summary>
		/// Explicit interface implementation, so the table is reachable only through an
		/// IProvideAttributeTable reference and not through the class itself.
		/// </summary>
		AttributeTable IProvideAttributeTable.AttributeTable
		{
			get
			{
				// Every attribute added below goes into this one builder, and CreateTable at the
				// end of the getter turns it into the returned table.
				var builder = DesignMetadataHelper.GetAttributeTableBuilder();
				// Attributes are keyed by the full type name as a string rather than a type
				// reference, so a misspelled name here or in the calls below is not caught at
				// compile time.
				builder.AddCustomAttributes("Infragistics.Windows.Ribbon.XamRibbon", new FeatureAttribute(typeof(XamRibbonDefaultInitializer)));

				#region SmartTag definitions

				#region XamRibbon smart tag

				// The callback receives the panel builder b and declares the title, then each
				// group with its action methods and the properties it shows for the selected
				// XamRibbon.
				Infragistics.Windows.Design.SmartTagFramework.SmartTagAdornerProvider.Register(DesignMetadataHelper.XamRibbonType, b =>
				{
					b.Title = SR.GetString("SmartTag_T_XamRibbon");

					b.StartGroup(SR.GetString("SmartTag_G_Tasks"), true)
						.AddMethod(SR.GetString("SmartTag_D_AddTab"),
							e =>
							{
								// The new tab gets its localized default header before it is
								// added, so it appears in Tabs already captioned instead of empty.
								var item = ModelFactory.CreateItem(e.Context, DesignMetadataHelper.RibbonTabItemType);
								item.Properties["Header"].SetValue(SR.GetString("SmartTag_Default_RibbonTabItemHeader"));
								// Adding through the Tabs property's Collection assumes Tabs is a
								// collection property on the selected ribbon's model item.
								var tabsProperty = e.ModelItem.Properties["Tabs"];
								tabsProperty.Collection.Add(item);
							}, SR.GetString("SmartTag_N_AddTab"));

					// AddProperty takes property names as plain strings; each must match a real
					// property on the selected control's type, or that entry has nothing to bind
					// to.
					b.StartGroup(SR.GetString("SmartTag_G_Appearance"), true)
						.AddProperty("IsMinimized")
						.AddProperty("QuickAccessToolbarLocation")
						.AddProperty("Theme");

					b.StartGroup(SR.GetString("SmartTag_G_Behavior"), true)
						.AddProperty("AllowMinimize")
						.AddProperty("AutoHideEnabled")
						.AddProperty("AutoHideHorizontalThreshold")
						.AddProperty("AutoHideVerticalThreshold")
						.AddProperty("IsRibbonGroupResizingEnabled");
				});

				#endregion //XamRibbon smart tag

				#region RibbonTabItem smart tag

				Infragistics.Windows.Design.SmartTagFramework.SmartTagAdornerProvider.Register(DesignMetadataHelper.RibbonTabItemType, b =>
				{
					b.Title = SR.GetString("SmartTag_T_RibbonTabItem");

					b.StartGroup(SR.GetString("SmartTag_G_Tasks"), true)
						.AddMethod(SR.GetString("SmartTag_D_AddGroup"),
							e =>
							{
								// Unlike Tabs, the RibbonGroups value can be absent or of another
								// type, so the collection is checked and created first.
								var groupsProperty = e.ModelItem.Properties["RibbonGroups"];

								// If the group collection isn't there then add one before create a group
								var groupCollection = groupsProperty.Value as ModelItem;

								// This method may be called twice, so we need to check if the collection has the right type.
								if (groupCollection == null || !groupCollection.IsItemOfType(DesignMetadataHelper.RibbonGroupCollectionType))
								{
									// A fresh RibbonGroupCollection is created and assigned to the
									// property, so the Add below has a collection of the expected
									// type to go into.
									groupCollection = ModelFactory.CreateItem(e.Context, DesignMetadataHelper.RibbonGroupCollectionType);
									groupsProperty.SetValue(groupCollection);
								}

								var ribbonGroup = ModelFactory.CreateItem(e.Context, DesignMetadataHelper.RibbonGroupType);
								ribbonGroup.Properties["Caption"].SetValue(SR.GetString("SmartTag_Default_RibbonGroupCaption"));
								// The group is added through groupsProperty.Collection rather than
								// through groupCollection, so this relies on the property already
								// reflecting the value set just above.
								groupsProperty.Collection.Add(ribbonGroup);

							}, SR.GetString("SmartTag_N_AddGroup"));

					b.StartGroup(SR.GetString("SmartTag_G_Properties"), true)
						.AddProperty("Header")
						.AddProperty("KeyTip");
				});

				#endregion //RibbonTabItem smart tag
				#region RibbonGroup smart tag

				// Shared by every add-tool action of the RibbonGroup panel: it creates an item of
				// the given tool type and appends it to the selected group's Items collection.
				Action<SmartTagFramework.ActionListExecuteInfo, TypeIdentifier, string> addToolItem =
					(e, toolType, caption) =>
					{
						var toolItem = ModelFactory.CreateItem(e.Context, toolType);

						// A null or empty caption leaves Caption unset; the separator action
						// passes string.Empty, so the new separator gets no Caption value at all.
						if (!string.IsNullOrEmpty(caption))
						{
							toolItem.Properties["Caption"].SetValue(caption);
						}

						var itemsProperty = e.ModelItem.Properties["Items"];
						itemsProperty.Collection.Add(toolItem);
					};

				// Shared by both arrangement actions: each call replaces the group's ItemsPanel
				// with a new ItemsPanelTemplate whose visual tree is a new instance of the given
				// panel type.
				Action<SmartTagFramework.ActionListExecuteInfo, TypeIdentifier> changeItemsPanel =
					(e, itemsPanelType) =>
					{
						var itemsPanelTemplate = ModelFactory.CreateItem(e.Context, DesignTimeUtilities.GetWpfFrameworkType("ItemsPanelTemplate"));
						// The template is assigned to ItemsPanel first and only then given its
						// VisualTree, so the panel is set on a template the selected item already
						// holds.
						e.ModelItem.Properties["ItemsPanel"].SetValue(itemsPanelTemplate);
						itemsPanelTemplate.Properties["VisualTree"].SetValue(ModelFactory.CreateItem(e.Context, itemsPanelType));
					};

				// The RibbonGroup panel has the longest layout: tool-adding actions under labels,
				// two arrangement actions, string and image properties, and a quick-access-toolbar
				// action.
				Infragistics.Windows.Design.SmartTagFramework.SmartTagAdornerProvider.Register(DesignMetadataHelper.RibbonGroupType, b =>
				{
					b.Title = SR.GetString("SmartTag_T_RibbonGroup");

					// The four label texts are literal strings rather than SR resources, so they
					// stay the same in every UI language.
					b.StartGroup(SR.GetString("SmartTag_G_AddTools"), true)
						.AddLabel("Button Tools", SmartTagFramework.LabelWeight.Bold, Brushes.DarkBlue)
						.AddMethod(SR.GetString("SmartTag_D_AddButtonTool"), e => addToolItem(e, DesignMetadataHelper.ButtonToolType, SR.GetString("SmartTag_Default_ButtonToolCaption")), SR.GetString("SmartTag_N_AddButtonTool"))
						.AddMethod(SR.GetString("SmartTag_D_AddCheckBoxTool"), e => addToolItem(e, DesignMetadataHelper.CheckBoxToolType, SR.GetString("SmartTag_Default_CheckBoxToolCaption")), SR.GetString("SmartTag_N_AddCheckBoxTool"))
						.AddMethod(SR.GetString("SmartTag_D_AddRadioButtonTool"), e => addToolItem(e, DesignMetadataHelper.RadioButtonToolType, SR.GetString("SmartTag_Default_RadioButtonToolCaption")), SR.GetString("SmartTag_N_AddRadioButtonTool"))
						.AddMethod(SR.GetString("SmartTag_D_AddToggleButtonTool"), e => addToolItem(e, DesignMetadataHelper.ToggleButtonToolType, SR.GetString("SmartTag_Default_ToggleButtonToolCaption")), SR.GetString("SmartTag_N_AddToggleButtonTool"))
						.AddLabel("Editor Tools", SmartTagFramework.LabelWeight.Bold, Brushes.DarkBlue)
						.AddMethod(SR.GetString("SmartTag_D_AddComboEditorTool"), e => addToolItem(e, DesignMetadataHelper.ComboEditorToolType, SR.GetString("SmartTag_Default_ComboEditorToolCaption")), SR.GetString("SmartTag_N_AddComboEditorTool"))
						.AddMethod(SR.GetString("SmartTag_D_AddMaskedEditorTool"), e => addToolItem(e, DesignMetadataHelper.MaskedEditorToolType, SR.GetString("SmartTag_Default_MaskedEditorToolCaption")), SR.GetString("SmartTag_N_AddMaskedEditorTool"))
						.AddMethod(SR.GetString("SmartTag_D_AddTextEditorTool"), e => addToolItem(e, DesignMetadataHelper.TextEditorToolType, SR.GetString("SmartTag_Default_TextEditorToolCaption")), SR.GetString("SmartTag_N_AddTextEditorTool"))
						.AddLabel("Menu Tools", SmartTagFramework.LabelWeight.Bold, Brushes.DarkBlue)
						.AddMethod(SR.GetString("SmartTag_D_AddMenuTool"), e => addToolItem(e, DesignMetadataHelper.MenuToolType, SR.GetString("SmartTag_Default_MenuToolCaption")), SR.GetString("SmartTag_N_AddMenuTool"))
						.AddMethod(SR.GetString("SmartTag_D_AddSeparatorTool"), e => addToolItem(e, DesignMetadataHelper.SeparatorToolType, string.Empty), SR.GetString("SmartTag_N_AddSeparatorTool"))
						.AddLabel("Other Tools", SmartTagFramework.LabelWeight.Bold, Brushes.DarkBlue)
						.AddMethod(SR.GetString("SmartTag_D_AddLabelTool"), e => addToolItem(e, DesignMetadataHelper.LabelToolType, SR.GetString("SmartTag_Default_LabelToolCaption")), SR.GetString("SmartTag_N_AddLabelTool"));

					// Both actions run changeItemsPanel on the selected group; choosing one after
					// the other simply replaces the first panel, since each call builds a new
					// template.
					b.StartGroup(SR.GetString("SmartTag_G_ToolArrangement"))
						.AddMethod(SR.GetString("SmartTag_D_ArrangeToolsHorizontally"), e => changeItemsPanel(e, DesignMetadataHelper.ToolHorizontalWrapPanelType), SR.GetString("SmartTag_N_ArrangeToolsHorizontally"))
						.AddMethod(SR.GetString("SmartTag_D_ArrangeToolsVertically"), e => changeItemsPanel(e, DesignMetadataHelper.ToolVerticalWrapPanelType), SR.GetString("SmartTag_N_ArrangeToolsVertically"));

					b.StartGroup(SR.GetString("SmartTag_G_Strings"))
						.AddProperty("Caption")
						.AddProperty("Id")
						.AddProperty("KeyTip");

					b.StartGroup(SR.GetString("SmartTag_G_Images"))
						.AddProperty("SmallImage");

					// Adding the selected group to the quick access toolbar is handed to
					// DALHelpers.AddItemToQat with the current context and model item.
					b.StartGroup(SR.GetString("SmartTag_G_Qat"))
						.AddMethod(SR.GetString("SmartTag_D_AddToQat"), e => DALHelpers.AddItemToQat(e.Context, e.ModelItem), SR.GetString("SmartTag_N_AddToQat"));

				});

				#endregion //RibbonGroup smart tag

				#region ButtonTool smart tag

				Infragistics.Windows.Design.SmartTagFramework.SmartTagAdornerProvider.Register(DesignMetadataHelper.ButtonToolType, b =>
				{
					b.Title = SR.GetString("SmartTag_T_ButtonTool");
					// The nested calls run innermost first: AddButtonGroup adds its group to b,
					// and each helper's return value is passed outward to the next. The groups
					// therefore appear in the order button, strings, images, QAT, with each helper
					// also taking a flag.
					DALHelpers.AddQatGroup
						(
							DALHelpers.AddImagesGroup
							(
								DALHelpers.AddStringsGroup
								(
									DALHelpers.AddButtonGroup(b, true),
									true
								),
								true
							),
							false
						);
				});

				#endregion //ButtonTool smart tag
				#region CheckBoxTool smart tag

				Infragistics.Windows.Design.SmartTagFramework.SmartTagAdornerProvider.Register(DesignMetadataHelper.CheckBoxToolType, b =>
				{
					b.Title = SR.GetString("SmartTag_T_CheckBoxTool");
					DALHelpers.AddQatGroup
						(
							DALHelpers.AddImagesGroup
							(
								DALHelpers.AddStringsGroup
								(
									DALHelpers.AddButtonGroup(b, true)
										.AddProperty("IsChecked")
										.AddProperty("IsThreeState"),
									true
								),
								true
							),
							false
						);
				});
				#endregion //CheckBoxTool smart tag
				#region ComboEditorTool smart tag

				Infragistics.Windows.Design.SmartTagFramework.SmartTagAdornerProvider.Register(DesignMetadataHelper.ComboEditorToolType, b =>
				{
					b.Title = SR.GetString("SmartTag_T_ComboEditorTool");
					DALHelpers.AddQatGroup
						(
							DALHelpers.AddImagesGroup
							(
								DALHelpers.AddStringsGroup
								(
									b.StartGroup(SR.GetString("SmartTag_G_Editors"), true)
										.AddProperty("AlwaysValidate")
										.AddProperty("DisplayMemberPath")
										.AddProperty("DisplayValueSource")
										.AddProperty("DropDownButtonDisplayMode")
										.AddProperty("DropDownResizeMode")
										.AddProperty("EditAreaWidth")
										.AddProperty("Format")
										.AddProperty("IsAlwaysInEditMode")
										.AddProperty("IsEditable")
										.AddProperty("MaxDropDownHeight")
										.AddProperty("MaxDropDownWidth")
										.AddProperty("MinDropDownWidth")
										.AddProperty("Value")
										.AddProperty("ValuePath"),
									false
								),
								false
							),
							false
						);
				});
				#endregion //ComboEditorTool smart tag
				#region LabelTool smart tag

				Infragistics.Windows.Design.SmartTagFramework.SmartTagAdornerProvider.Register(DesignMetadataHelper.LabelToolType, b =>
				{
					b.Title = SR.GetString("SmartTag_T_LabelTool");
					DALHelpers.AddQatGroup
						(
							DALHelpers.AddImagesGroup
							(
								DALHelpers.AddStringsGroup(b, true),
								true
							),
							false,
							false
						);
				});
				#endregion //LabelTool smart tag
				#region MaskedEditorTool smart tag

				Infragistics.Windows.Design.SmartTagFramework.SmartTagAdornerProvider.Register(DesignMetadataHelper.MaskedEditorToolType, b =>
				{
					b.Title = SR.GetString("SmartTag_T_MaskedEditorTool");
					DALHelpers.AddQatGroup
						(
							DALHelpers.AddImagesGroup
							(
								DALHelpers.AddStringsGroup
								(
									b.StartGroup(SR.GetString("SmartTag_G_Editors"), true)
										.AddProperty("AllowShiftingAcrossSections")
										.AddProperty("AlwaysValidate")
										.AddProperty("AutoFillDate")
										.AddProperty("ClipMode")
										.AddProperty("DataMode")
										.AddProperty("DisplayMode")
										.AddProperty("EditAreaWidth")
										.AddProperty("Format")
										.AddProperty("InsertMode")
										.AddProperty("IsAlwaysInEditMode")
										.AddProperty("Mask")
										.AddProperty("PadChar")
										.AddProperty("PromptChar")
										.AddProperty("SelectAllBehavior")
										.AddProperty("SpinButtonDisplayMode")
										.AddProperty("SpinIncrement")
										.AddProperty("SpinWrap")
										.AddProperty("TabNavigation")
										.AddProperty("Value"),
									false
								),
								false
							),
							false
						);
				});
				#endregion //MaskedEditorTool smart tag
				#region MenuTool smart tag

				Infragistics.Windows.Design.SmartTagFramework.SmartTagAdornerProvider.Register(DesignMetadataHelper.MenuToolType, b =>
				{
					b.Title = SR.GetString("SmartTag_T_MenuTool");
					DALHelpers.AddQatGroup
						(
							DALHelpers.AddImagesGroup
							(
								b.StartGroup(SR.GetString("SmartTag_G_Menu"), true)
									.AddProperty("ButtonType")
									.AddProperty("IsChecked")
									.AddProperty("MenuItemDescriptionMinWidth")
									.AddProperty("ShouldDisplayGalleryPreview")
								.StartGroup(SR.GetString("SmartTag_G_Strings"), true)
									.AddProperty("Caption")
									.AddProperty("Id")
									.AddProperty("KeyTip")
									.AddProperty("KeyTipForSegmentedButton")
									.AddProperty("ToolTip"),
								true
							),
							false
						);
				});
				#endregion //MenuTool smart tag
				#region RadioButtonTool smart tag

				Infragistics.Windows.Design.SmartTagFramework.SmartTagAdornerProvider.Register(DesignMetadataHelper.RadioButtonToolType, b =>
				{
					b.Title = SR.GetString("SmartTag_T_RadioButtonTool");
					DALHelpers.AddQatGroup
						(
							DALHelpers.AddImagesGroup
							(
								DALHelpers.AddStringsGroup
								(
									DALHelpers.AddButtonGroup(b, true)
										.AddProperty("IsChecked")
										.AddProperty("IsThreeState"),
									true
								)
									.AddProperty("GroupName"),
								true
							),
							false
						);
				});
				#endregion //RadioButtonTool smart tag
				#region TextEditorTool smart tag

				Infragistics.Windows.Design.SmartTagFramework.SmartTagAdornerProvider.Register(DesignMetadataHelper.TextEditorToolType, b =>
				{
					b.Title = SR.GetString("SmartTag_T_TextEditorTool");
					DALHelpers.AddQatGroup
						(
							DALHelpers.AddImagesGroup
							(
								DALHelpers.AddStringsGroup
								(
									b.StartGroup(SR.GetString("SmartTag_G_Editors"), true)
										.AddProperty("AlwaysValidate")
										.AddProperty("EditAreaWidth")
										.AddProperty("Format")
										.AddProperty("HorizontalScrollBarVisibility")
										.AddProperty("IsAlwaysInEditMode")
										.AddProperty("TextAlignment")
										.AddProperty("TextWrapping")
										.AddProperty("Value")
										.AddProperty("VerticalScrollBarVisibility"),
									false
								),
								false
							),
							false
						);
				});
				#endregion //TextEditorTool smart tag
				#region ToggleButtonTool smart tag

				Infragistics.Windows.Design.SmartTagFramework.SmartTagAdornerProvider.Register(DesignMetadataHelper.ToggleButtonToolType, b =>
				{
					b.Title = SR.GetString("SmartTag_T_ToggleButtonTool");
					DALHelpers.AddQatGroup
						(
							DALHelpers.AddImagesGroup
							(
								DALHelpers.AddStringsGroup
								(
									DALHelpers.AddButtonGroup(b, true)
										.AddProperty("IsChecked")
										.AddProperty("IsThreeState"),
									true
								),
								true
							),
							false
						);
				});
				#endregion //ToggleButtonTool smart tag

				// Each of the twelve types registered above receives the same pair of features
				// here, the adorner provider and the context-menu provider, again keyed by type
				// name string.
				builder.AddCustomAttributes("Infragistics.Windows.Ribbon.XamRibbon",
					new FeatureAttribute(typeof(Infragistics.Windows.Design.SmartTagFramework.SmartTagAdornerProvider)),
					new FeatureAttribute(typeof(Infragistics.Windows.Design.SmartTagFramework.SmartTagContextMenuProvider)));
				builder.AddCustomAttributes("Infragistics.Windows.Ribbon.RibbonGroup",
					new FeatureAttribute(typeof(Infragistics.Windows.Design.SmartTagFramework.SmartTagAdornerProvider)),
					new FeatureAttribute(typeof(Infragistics.Windows.Design.SmartTagFramework.SmartTagContextMenuProvider)));
				builder.AddCustomAttributes("Infragistics.Windows.Ribbon.ButtonTool",
					new FeatureAttribute(typeof(Infragistics.Windows.Design.SmartTagFramework.SmartTagAdornerProvider)),
					new FeatureAttribute(typeof(Infragistics.Windows.Design.SmartTagFramework.SmartTagContextMenuProvider)));
				builder.AddCustomAttributes("Infragistics.Windows.Ribbon.LabelTool",
					new FeatureAttribute(typeof(Infragistics.Windows.Design.SmartTagFramework.SmartTagAdornerProvider)),
					new FeatureAttribute(typeof(Infragistics.Windows.Design.SmartTagFramework.SmartTagContextMenuProvider)));
				builder.AddCustomAttributes("Infragistics.Windows.Ribbon.MenuTool",
					new FeatureAttribute(typeof(Infragistics.Windows.Design.SmartTagFramework.SmartTagAdornerProvider)),
					new FeatureAttribute(typeof(Infragistics.Windows.Design.SmartTagFramework.SmartTagContextMenuProvider)));
				builder.AddCustomAttributes("Infragistics.Windows.Ribbon.RadioButtonTool",
					new FeatureAttribute(typeof(Infragistics.Windows.Design.SmartTagFramework.SmartTagAdornerProvider)),
					new FeatureAttribute(typeof(Infragistics.Windows.Design.SmartTagFramework.SmartTagContextMenuProvider)));
				builder.AddCustomAttributes("Infragistics.Windows.Ribbon.ToggleButtonTool",
					new FeatureAttribute(typeof(Infragistics.Windows.Design.SmartTagFramework.SmartTagAdornerProvider)),
					new FeatureAttribute(typeof(Infragistics.Windows.Design.SmartTagFramework.SmartTagContextMenuProvider)));
				builder.AddCustomAttributes("Infragistics.Windows.Ribbon.RibbonTabItem",
					new FeatureAttribute(typeof(Infragistics.Windows.Design.SmartTagFramework.SmartTagAdornerProvider)),
					new FeatureAttribute(typeof(Infragistics.Windows.Design.SmartTagFramework.SmartTagContextMenuProvider)));
				builder.AddCustomAttributes("Infragistics.Windows.Ribbon.CheckBoxTool",
					new FeatureAttribute(typeof(Infragistics.Windows.Design.SmartTagFramework.SmartTagAdornerProvider)),
					new FeatureAttribute(typeof(Infragistics.Windows.Design.SmartTagFramework.SmartTagContextMenuProvider)));
				builder.AddCustomAttributes("Infragistics.Windows.Ribbon.ComboEditorTool",
					new FeatureAttribute(typeof(Infragistics.Windows.Design.SmartTagFramework.SmartTagAdornerProvider)),
					new FeatureAttribute(typeof(Infragistics.Windows.Design.SmartTagFramework.SmartTagContextMenuProvider)));
				builder.AddCustomAttributes("Infragistics.Windows.Ribbon.MaskedEditorTool",
					new FeatureAttribute(typeof(Infragistics.Windows.Design.SmartTagFramework.SmartTagAdornerProvider)),
					new FeatureAttribute(typeof(Infragistics.Windows.Design.SmartTagFramework.SmartTagContextMenuProvider)));
				builder.AddCustomAttributes("Infragistics.Windows.Ribbon.TextEditorTool",
					new FeatureAttribute(typeof(Infragistics.Windows.Design.SmartTagFramework.SmartTagAdornerProvider)),
					new FeatureAttribute(typeof(Infragistics.Windows.Design.SmartTagFramework.SmartTagContextMenuProvider)));

				#endregion //SmartTag definitions

				// Adds RibbonDesignModeValueProvider as a further XamRibbon feature; its code is
				// not part of this document.
				builder.AddCustomAttributes("Infragistics.Windows.Ribbon.XamRibbon", new FeatureAttribute(typeof(RibbonDesignModeValueProvider)));

				// This overload targets a named property rather than the whole type;
				// ApplicationMenu is marked with AlternateContentPropertyAttribute, as are the
				// three XamRibbon properties that follow.
				builder.AddCustomAttributes("Infragistics.Windows.Ribbon.XamRibbon", "ApplicationMenu", new AlternateContentPropertyAttribute());

				builder.AddCustomAttributes("Infragistics.Windows.Ribbon.XamRibbon", "QuickAccessToolbar", new AlternateContentPropertyAttribute());

				builder.AddCustomAttributes("Infragistics.Windows.Ribbon.XamRibbon", "ApplicationMenu2010", new AlternateContentPropertyAttribute());

				builder.AddCustomAttributes("Infragistics.Windows.Ribbon.XamRibbon", "TabItemAreaToolbar", new AlternateContentPropertyAttribute());

				// The same marker is applied to the Ribbon and StatusBar properties of
				// RibbonWindowContentHost.
				builder.AddCustomAttributes("Infragistics.Windows.Ribbon.RibbonWindowContentHost", "Ribbon", new AlternateContentPropertyAttribute());

				builder.AddCustomAttributes("Infragistics.Windows.Ribbon.RibbonWindowContentHost", "StatusBar", new AlternateContentPropertyAttribute());

				// Adds RibbonTabItemSelectionProvider as a feature of RibbonTabItem, alongside the
				// smart-tag features it already received.
				builder.AddCustomAttributes("Infragistics.Windows.Ribbon.RibbonTabItem", new FeatureAttribute(typeof(RibbonTabItemSelectionProvider)));

				// The table is built from every entry added during this call, so each read of the
				// property yields a new AttributeTable.
				return builder.CreateTable();
			}
		}
		#endregion
	}
}
