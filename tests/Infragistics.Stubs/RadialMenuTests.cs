/*
 * Runs xUnit checks against the radial menu stubs. Menu builds a 200 by 200 menu around a centre
 * tool. Metrics returns the geometry of a stand-alone MenuSettings. Click calls the protected
 * OnMouseClick handler, so clicks need no real mouse input. At turns an angle and a radius into a
 * point on the 200 by 200 menu. Some tests show the menu on a form and click its wedges, rings and
 * centre. Others check the key action mappings, list tools, key tip providers, the control's size
 * and the wedge and gauge geometry, each on objects it builds itself.
 */
using System;
using System.Drawing;
using System.Linq;
using System.Reflection;
using System.Runtime.Serialization;
using System.Windows.Forms;
using Infragistics.Win;
using Infragistics.Win.KeyTips;
using Infragistics.Win.UltraWinRadialMenu;
using Infragistics.Win.UltraWinRadialMenu.Internal;
using Infragistics.Win.UltraWinRadialMenu.Shared;
using Xunit;

namespace Infragistics.Stubs.Tests
{
	// 313_InfragisticsWinUltraWinRadialMen: key action mappings, the list tools, key tips, the menu's
	// control and its geometry (MenuMetrics).
	public class RadialMenuTests
	{
		/// <summary>
		/// Holds all three modifier keys; the mappings test expects every default mapping to
		/// disallow exactly this set.
		/// </summary>
		private const SpecialKeys Modifiers = SpecialKeys.Alt | SpecialKeys.Ctrl | SpecialKeys.Shift;

		/// <summary>
		/// The size matches the centre (100, 100) that At assumes. With the default of 4 wedges,
		/// each wedge sweeps 90 degrees.
		/// </summary>
		private static UltraRadialMenu Menu(RadialMenuTool center, int wedges = 4)
		{
			UltraRadialMenu menu = new UltraRadialMenu();
			menu.MenuSettings.Size = new Size(200, 200);
			menu.MenuSettings.WedgeCount = wedges;
			menu.CenterTool = center;
			return menu;
		}

		/// <summary>
		/// The 201 by 201 size is what gives the 200 by 200 OuterRect at (0, 0) that the geometry
		/// tests expect. The default ring of 20 then yields an InnerRect of (20, 20, 160, 160), and
		/// the 20 by 20 image sets the centre button size.
		/// </summary>
		private static GraphicsPathMenuMetrics Metrics(int wedges, int ringThickness = 20)
		{
			MenuSettings settings = new MenuSettings();
			settings.Size = new Size(201, 201);
			settings.WedgeCount = wedges;
			settings.OuterRingThickness = ringThickness;
			settings.CenterButtonImageSize = new SizeF(20, 20);
			return settings.Metrics;
		}

		/// <summary>Clicks the control at the point (its MouseClick handlers run).</summary>
		private static void Click(Control control, PointF point)
		{
			// MouseEventArgs takes integer coordinates, so the casts truncate. For example,
			// At(135, 50) is about (64.6, 135.4) and arrives as (64, 135).
			typeof(Control).GetMethod("OnMouseClick", BindingFlags.Instance | BindingFlags.NonPublic)
				.Invoke(control, new object[] { new MouseEventArgs(MouseButtons.Left, 1, (int)point.X, (int)point.Y, 0) });
		}

		/// <summary>The point of a 200 by 200 menu at the angle (degrees clockwise from the right) and distance from its centre.</summary>
		private static PointF At(double degrees, double radius)
		{
			// Screen y grows downward, so positive angles turn clockwise. For example, At(90, 50)
			// is (100, 150), straight below the centre.
			double a = degrees * Math.PI / 180;
			return new PointF((float)(100 + radius * Math.Cos(a)), (float)(100 + radius * Math.Sin(a)));
		}

		[Fact]
		public void Shown_AWedgeClickClicksItsTool_ItsRingOpensItsLevel_AndTheCentreGoesBack()
		{
			RadialMenuTool root = new RadialMenuTool("Root");
			// Position 2 puts Copy in the wedge that the 135 degree clicks below land in.
			RadialMenuTool copy = new RadialMenuTool("Copy") { VisiblePosition = 2 };
			copy.Tools.Add(new RadialMenuTool("Paste"));
			root.Tools.Add(copy);
			UltraRadialMenu menu = Menu(root);
			string clicked = null;
			menu.ToolClick += (s, e) => clicked = e.Tool.Key;
			using (Form form = new Form { ClientSize = new Size(400, 400) })
			{
				form.Show();
				// The screen point is converted back to the form's client area, so the menu's
				// control ends up at (50, 60) inside the form.
				menu.Show(form, form.PointToScreen(new Point(50, 60)));
				Control view = menu.RadialMenuForm;
				Assert.Same(form, view.Parent);
				Assert.Equal(new Point(50, 60), view.Location);

				// A click at radius 0 hits the centre button, which expands the collapsed menu.
				Click(view, At(0, 0));
				Assert.True(menu.Expanded);
				// Wedge 2 of 4 runs from the bottom to the left; its ring part opens the tool's level.
				Click(view, At(135, 50));
				Assert.Equal("Copy", clicked);
				// Radius 90 is farther out than the radius 50 click on the same wedge, so it lands
				// in the outer ring part, which drills into Copy.
				Click(view, At(135, 90));
				Assert.Same(copy, menu.CenterTool);
				// At Copy's level Paste is the only tool, and -45 degrees is the middle of wedge
				// 0.
				Click(view, At(-45, 50));
				Assert.Equal("Paste", clicked);
				// At a drilled level the centre steps back one level and leaves the menu expanded.
				Click(view, At(0, 0));
				Assert.Same(root, menu.CenterTool);
				Assert.True(menu.Expanded);
			}
		}

		[Fact]
		public void Shown_AGaugeLevelPicksTheValueAtTheClickedAngle_BetweenUnevenTicks()
		{
			RadialMenuTool root = new RadialMenuTool("Root");
			RadialMenuNumericTool size = new RadialMenuNumericTool("Size");
			RadialMenuNumericGaugeTool gauge = new RadialMenuNumericGaugeTool();
			// Nine ticks on eight 45 degree wedges put tick i at -90 + 45·i degrees, so the first
			// (9) and the last (72) meet at the top.
			foreach (int value in new[] { 9, 9, 11, 13, 16, 20, 26, 36, 72 })
				gauge.Tickmarks.Add(value);
			size.Tools.Add(gauge);
			root.Tools.Add(size);
			UltraRadialMenu menu = Menu(root, 8);
			int changed = 0;
			menu.ToolValueChanged += (s, e) => changed++;
			using (Form form = new Form { ClientSize = new Size(400, 400) })
			{
				form.Show();
				menu.Show(form, form.PointToScreen(Point.Empty));
				menu.Expanded = true;
				// Drilling into the numeric tool puts its gauge level on the menu, so clicks pick
				// gauge values.
				size.PerformDrillDown(false);

				// A tick a wedge, clockwise from the top: the fifth (16) is at the bottom, and halfway to the sixth (20) is 18.
				Click(menu.RadialMenuForm, At(90, 50));
				Assert.Equal(16, size.Value);
				// 112.5 degrees is halfway between the ticks at 90 and 135 degrees, so the value
				// is 16 + (20 - 16) / 2 = 18.
				Click(menu.RadialMenuForm, At(112.5, 50));
				Assert.Equal(18, gauge.Value);
				// Each click changed the value, so the event fired once per click.
				Assert.Equal(2, changed);
			}
		}

		[Fact]
		public void Shown_AListToolsRingOpensItsList_APickedItemIsCommittedAndTheMenuGoesBack()
		{
			RadialMenuTool root = new RadialMenuTool("Root");
			RadialMenuListTool fonts = new RadialMenuListTool("Fonts");
			fonts.ValueList.ValueListItems.Add("Arial");
			fonts.ValueList.ValueListItems.Add("Calibri");
			root.Tools.Add(fonts);
			UltraRadialMenu menu = Menu(root);
			object committed = null;
			menu.ListToolSelectedValueCommitted += (s, e) => committed = fonts.SelectedValue;
			using (Form form = new Form { ClientSize = new Size(400, 400) })
			{
				form.Show();
				menu.Show(form, form.PointToScreen(Point.Empty));
				menu.Expanded = true;
				// Radius 90 at -45 degrees hits the ring of wedge 0, where the list tool sits
				// alone. That opens its list and makes it the centre tool.
				Click(menu.RadialMenuForm, At(-45, 90));
				Assert.True(fonts.ValueList.IsDroppedDown);
				Assert.Same(fonts, menu.CenterTool);

				// The list has no public handle on its drop-down, so reflection reads the private
				// field to reach the ListBox hosted as its first item.
				ToolStripDropDown drop = (ToolStripDropDown)typeof(ValueList).GetField("dropDown", BindingFlags.Instance | BindingFlags.NonPublic).GetValue(fonts.ValueList);
				ListBox list = (ListBox)((ToolStripControlHost)drop.Items[0]).Control;
				Assert.Equal(new[] { "Arial", "Calibri" }, list.Items.Cast<string>().ToArray());
				// Selecting and then clicking the item commits it, closes the list and returns the
				// menu to the root.
				list.SelectedIndex = 1;
				Click(list, new PointF(5, 5));
				Assert.Equal("Calibri", committed);
				Assert.False(fonts.ValueList.IsDroppedDown);
				Assert.Same(root, menu.CenterTool);
			}
		}

		[Fact]
		public void SaveAsXml_LoadFromXml_BringBackEnabledKeyTipAndTheGaugeValue()
		{
			RadialMenuTool root = new RadialMenuTool("Root");
			root.Tools.Add(new RadialMenuColorTool("Fill", Color.Yellow) { Enabled = false, KeyTip = "F" });
			RadialMenuNumericGaugeTool gauge = new RadialMenuNumericGaugeTool("Gauge") { Value = 12 };
			// Add returns the new tickmark, which lets its ShowLabel be set in place.
			gauge.Tickmarks.Add(9).ShowLabel = false;
			root.Tools.Add(gauge);
			UltraRadialMenu menu = Menu(root);
			string file = System.IO.Path.GetTempFileName();
			menu.SaveAsXml(file);
			// Clearing the centre tool means every value checked below must come from the loaded
			// file.
			menu.CenterTool = null;
			menu.LoadFromXml(file);
			// The temporary file is removed once it has been read back.
			System.IO.File.Delete(file);

			RadialMenuTool fill = menu.CenterTool.Tools["Fill"];
			Assert.False(fill.Enabled);
			Assert.Equal("F", fill.KeyTip);
			RadialMenuNumericGaugeTool loaded = (RadialMenuNumericGaugeTool)menu.CenterTool.Tools["Gauge"];
			Assert.Equal(12, loaded.Value);
			Assert.False(loaded.Tickmarks[0].ShowLabel);
		}

		[Fact]
		public void Mappings_LoadTheDefaultsOnFirstUse()
		{
			UltraRadialMenuKeyActionMappings mappings = new UltraRadialMenuKeyActionMappings();

			// Reading the indexer is the first use, and it fills in all 16 defaults.
			UltraRadialMenuKeyActionMapping first = mappings[0];
			Assert.Equal(16, mappings.Count);
			Assert.Equal(Keys.Up, first.KeyCode);
			Assert.Equal(UltraRadialMenuAction.NextItem, first.ActionCode);
			Assert.Equal(UltraRadialMenuStates.NumericGaugeTool, first.StateDisallowed);
			// Because every default disallows Alt, Ctrl and Shift, no default applies while any
			// modifier is held.
			Assert.True(mappings.Cast<UltraRadialMenuKeyActionMapping>().All(m => m.SpecialKeysDisallowed == Modifiers));
		}

		[Fact]
		public void Mappings_EscapeStepsBackThenCollapsesThenCloses()
		{
			UltraRadialMenuKeyActionMappings mappings = new UltraRadialMenuKeyActionMappings();
			// Walks the collection with its typed enumerator and keeps the Escape mappings in
			// collection order.
			UltraRadialMenuKeyActionMappings.UltraRadialMenuKeyActionMappingEnumerator e = mappings.GetEnumerator();
			var escape = new System.Collections.Generic.List<UltraRadialMenuKeyActionMapping>();
			while (e.MoveNext())
				if (e.Current.KeyCode == Keys.Escape)
					escape.Add(e.Current);

			// NavigateBack needs CanNavigateBack, Collapse is barred by it, and Close is barred
			// while the menu is expanded. So a leavable level steps back, a root-level expanded
			// menu collapses, and a collapsed one closes.
			Assert.Equal(new[] { UltraRadialMenuAction.NavigateBack, UltraRadialMenuAction.Collapse, UltraRadialMenuAction.Close },
				escape.Select(m => m.ActionCode).ToArray());
			Assert.Equal(UltraRadialMenuStates.CanNavigateBack, escape[0].StateRequired);
			Assert.Equal(UltraRadialMenuStates.CanNavigateBack, escape[1].StateDisallowed);
			Assert.Equal(UltraRadialMenuStates.Expanded, escape[2].StateDisallowed);
		}

		[Fact]
		public void Mappings_CopyToAndSetThroughTheIndexer()
		{
			UltraRadialMenuKeyActionMappings mappings = new UltraRadialMenuKeyActionMappings();
			// The array has one slot more than the 16 mappings, and the copy starts at index 1.
			// Slot k then holds mapping k - 1, so copy[13] is mapping 12.
			UltraRadialMenuKeyActionMapping[] copy = new UltraRadialMenuKeyActionMapping[17];
			UltraRadialMenuKeyActionMapping custom = new UltraRadialMenuKeyActionMapping(Keys.F2, UltraRadialMenuAction.Close,
				UltraRadialMenuStates.None, UltraRadialMenuStates.Expanded, SpecialKeys.None, SpecialKeys.Ctrl);

			// The copy is taken before the indexer replaces mapping 3, so it still holds the
			// defaults.
			mappings.CopyTo(copy, 1);
			mappings[3] = custom;

			Assert.Equal(UltraRadialMenuAction.NextItem, copy[1].ActionCode);
			Assert.Equal(UltraRadialMenuAction.ToggleExpansion, copy[13].ActionCode);
			Assert.Same(custom, mappings[3]);
			Assert.Equal(16, mappings.Count);
		}

		[Fact]
		public void Mapping_RejectsAnUndefinedAction_AndKeepsStates()
		{
			UltraRadialMenuKeyActionMapping mapping = new UltraRadialMenuKeyActionMapping(Keys.A, UltraRadialMenuAction.DrillDown,
				UltraRadialMenuStates.None, UltraRadialMenuStates.CanDrillDown, SpecialKeys.None, SpecialKeys.None);

			// 99 is not a defined action, so the setter throws and the earlier DrillDown value
			// remains.
			Assert.Throws<ArgumentException>(() => mapping.ActionCode = (UltraRadialMenuAction)99);
			Assert.Equal(UltraRadialMenuAction.DrillDown, mapping.ActionCode);

			mapping.ActionCode = UltraRadialMenuAction.Close;
			mapping.StateRequired = UltraRadialMenuStates.Expanded | UltraRadialMenuStates.ListTool;
			mapping.StateDisallowed = UltraRadialMenuStates.ActiveTool;
			Assert.Equal(UltraRadialMenuAction.Close, mapping.ActionCode);
			Assert.Equal(UltraRadialMenuStates.Expanded | UltraRadialMenuStates.ListTool, mapping.StateRequired);
			// Seen through the base type, the state is a long equal to the enum value cast to
			// long.
			Assert.Equal((long)UltraRadialMenuStates.ActiveTool, ((KeyActionMappingBase)mapping).StateDisallowed);
		}

		[Fact]
		public void Mappings_ActionStates_ClickNeedsAnActiveToolAndDrillDownADrillableOne()
		{
			ActionStateMappingsCollection states = new UltraRadialMenuKeyActionMappings().ActionStateMappings;

			Assert.Equal(4, states.Count);
			// The collection holds four action states, and their required states are compared here
			// as long values.
			Assert.Equal(1L, states.Single(s => UltraRadialMenuAction.ClickCurrentItem.Equals(s.ActionCode)).StateRequired);
			Assert.Equal((long)UltraRadialMenuStates.CanDrillDown, states.Single(s => UltraRadialMenuAction.DrillDown.Equals(s.ActionCode)).StateRequired);
		}

		[Fact]
		public void ListTool_MakesItsOwnList_WithTheMenusAppearances()
		{
			RadialMenuListTool tool = new RadialMenuListTool("List");
			UltraRadialMenu menu = Menu(tool);

			ValueList list = tool.ValueList;
			// A list tool creates its own list with 40 pixel items and five visible rows, and it
			// shares the menu's Appearances.
			Assert.Equal(40, list.ItemHeight);
			Assert.Equal(5, list.MaxDropDownItems);
			Assert.Same(menu.Appearances, list.Appearances);

			ValueList other = new ValueList();
			// A replacement list gets the menu's Appearances too.
			tool.ValueList = other;
			Assert.Same(menu.Appearances, other.Appearances);
			// The drill-down button appears only once the list has at least one item.
			Assert.False(tool.ShouldShowDrillDownButton());
			other.ValueListItems.Add("Arial");
			Assert.True(tool.ShouldShowDrillDownButton());
		}

		[Fact]
		public void ListTool_SetSelectedValue_RaisesTheMenuEventOnlyWhenAsked()
		{
			RadialMenuListTool tool = new RadialMenuListTool("List");
			UltraRadialMenu menu = Menu(tool);
			int changed = 0;
			menu.ListToolSelectedValueChanged += (s, e) => { if (e.Tool == tool) changed++; };

			// Passing false stores the value without raising the menu event.
			tool.SetSelectedValue("Arial", false);
			tool.SelectedValue = "Calibri";
			// Setting the same value again raises nothing, which leaves one event so far.
			tool.SelectedValue = "Calibri";

			Assert.Equal(1, changed);
			Assert.True(tool.ShouldSerializeSelectedValue());
			// Resetting clears the value to null and counts as a change, which makes two events.
			tool.ResetSelectedValue();
			Assert.Null(tool.SelectedValue);
			Assert.Equal(2, changed);
		}

		[Fact]
		public void ListTool_AsListOwner_TakesThePickedItemAndPassesOnTheCommit()
		{
			RadialMenuListTool tool = new RadialMenuListTool("List");
			UltraRadialMenu menu = Menu(tool);
			tool.ValueList.ValueListItems.Add("Arial");
			tool.ValueList.ValueListItems.Add("Calibri");
			int changed = 0, committed = 0;
			menu.ListToolSelectedValueChanged += (s, e) => changed++;
			menu.ListToolSelectedValueCommitted += (s, e) => committed++;
			IValueListOwner owner = tool;

			tool.ValueList.SelectedIndex = 1;
			// The owner callback reads the item at the list's SelectedIndex (1, "Calibri") into
			// SelectedValue and records that index.
			owner.OnSelectedItemChanged();
			// The second call finds the same index and raises no second change.
			owner.OnSelectedItemChanged();
			// Committing raises ListToolSelectedValueCommitted once, separately from the change
			// event.
			owner.OnSelectionChangeCommitted();

			Assert.Equal("Calibri", tool.SelectedValue);
			Assert.Equal(1, changed);
			Assert.Equal(1, committed);
			Assert.Equal(1, tool.lastSelectedIndex);
			Assert.True(owner.IsDropDownList);
			Assert.Same(menu, owner.UltraControl);
		}

		[Fact]
		public void ListTool_DropDownNeedsAMenu_AndClosingTheListStepsBack()
		{
			RadialMenuListTool orphan = new RadialMenuListTool("Orphan");
			// Without a menu there is nothing to drop down into, so DropDown returns false.
			Assert.False(orphan.DropDown());

			RadialMenuTool root = new RadialMenuTool("Root");
			RadialMenuListTool tool = new RadialMenuListTool("List");
			UltraRadialMenu menu = Menu(root);
			// Links the tool to the menu without adding it to the root's tools.
			tool.InitializeRadialMenu(menu);
			tool.DropDown();
			Assert.Same(tool, tool.ValueList.Owner);

			// Drilling makes the list tool the centre, and closing its list steps back to the
			// root.
			tool.PerformDrillDown(false);
			Assert.Same(tool, menu.CenterTool);
			((IValueListOwner)tool).OnCloseUp();
			Assert.Same(root, menu.CenterTool);

			// CloseUp detaches the tool as the list's owner.
			tool.CloseUp();
			Assert.Null(tool.ValueList.Owner);
		}

		[Fact]
		public void ListTool_SelectedValueSurvivesSerialization()
		{
			RadialMenuListTool tool = new RadialMenuListTool("Fonts");
			tool.SelectedValue = "Arial";
			StreamingContext context = new StreamingContext(StreamingContextStates.All);
			SerializationInfo info = new SerializationInfo(typeof(RadialMenuListTool), new FormatterConverter());

			((ISerializable)tool).GetObjectData(info, context);
			// Builds the copy through the non-public (info, context) constructor, as
			// deserialization would.
			RadialMenuListTool copy = (RadialMenuListTool)Activator.CreateInstance(typeof(RadialMenuListTool),
				BindingFlags.Instance | BindingFlags.NonPublic, null, new object[] { info, context }, null);

			Assert.Equal("Arial", copy.SelectedValue);
			Assert.Equal("Fonts", copy.Key);
			// A tool with a selected value needs serializing, while a fresh tool asked with true
			// does not.
			Assert.True(tool.ShouldSerializeHelper());
			Assert.False(new RadialMenuListTool("x").ShouldSerializeHelper(true));
		}

		[Fact]
		public void FontListTool_ListCannotBeReplacedNorSerialized()
		{
			RadialMenuFontListTool tool = new RadialMenuFontListTool("Font Type");
			ValueList list = tool.ValueList;

			Assert.Equal(40, list.ItemHeight);
			Assert.False(tool.ShouldSerializeValueList());
			Assert.Throws<NotSupportedException>(() => tool.ValueList = new ValueList());
			Assert.Throws<NotSupportedException>(() => tool.Reset());
			Assert.Same(list, tool.ValueList);
		}

		[Fact]
		public void ToolKeyTip_ClicksTheTool_OrDrillsIntoAListWithItems()
		{
			RadialMenuTool root = new RadialMenuTool("Root");
			RadialMenuListTool list = new RadialMenuListTool("List") { Text = "Fonts", KeyTip = "" };
			UltraRadialMenu menu = Menu(root);
			list.InitializeRadialMenu(menu);
			IKeyTipProvider tip = new ToolKeyTipProvider(list, 0);
			int clicks = 0;
			menu.ToolClick += (s, e) => clicks++;

			// With an empty list, activation clicks the tool, which raises ToolClick once.
			Assert.True(tip.Activate());
			Assert.Equal(1, clicks);
			Assert.Equal("Fonts", tip.Caption);
			Assert.Null(tip.KeyTipValue);
			Assert.True(tip.IsEnabled && tip.IsVisible);

			list.ValueList.ValueListItems.Add("Arial");
			// Once the list has an item, activation drills into it instead of clicking, so the
			// click count stays at 1.
			tip.Activate();
			Assert.Equal(1, clicks);
			Assert.Same(list, menu.CenterTool);
			// Providers are equal only when both the tool and the index match.
			Assert.True(tip.Equals(new ToolKeyTipProvider(list, 0)));
			Assert.False(tip.Equals(new ToolKeyTipProvider(list, 1)));
		}

		[Fact]
		public void ToolKeyTip_SitsOnTheMenuEdgeAtTheWedgeCenter()
		{
			RadialMenuTool tool = new RadialMenuTool("Copy");
			UltraRadialMenu menu = Menu(tool, 4);
			IKeyTipProvider tip = new ToolKeyTipProvider(tool, 0);

			// Wedge 0 of 4 runs from the top to the right edge: its center is at -45 degrees.
			Assert.Equal(menu.RadialMenuForm.PointToScreen(new Point(171, 30)), tip.Location);
			Assert.Same(menu.RadialMenuForm, tip.OwningControl);
		}

		[Fact]
		public void TickmarkKeyTip_SetsTheGaugeToItsValue()
		{
			RadialMenuNumericGaugeTool gauge = new RadialMenuNumericGaugeTool("Size");
			NumericGaugeToolTickmark nine = new NumericGaugeToolTickmark(9) { KeyTip = "N" };
			gauge.Tickmarks.Add(new NumericGaugeToolTickmark(8));
			gauge.Tickmarks.Add(nine);
			UltraRadialMenu menu = Menu(gauge);
			IKeyTipProvider tip = new NumericGaugeTickmarkKeyTipProvider(gauge, 0, nine);

			Assert.Equal("1", tip.Caption);
			Assert.Equal("N", tip.KeyTipValue);
			// Activation sets the gauge to the tick's value, 9.
			Assert.True(tip.Activate());
			Assert.Equal(9, gauge.Value);
			Assert.True(tip.Equals(new NumericGaugeTickmarkKeyTipProvider(gauge, 0, nine)));
			// A tool provider for the same gauge and index is not equal, so the provider type must
			// match as well.
			Assert.False(tip.Equals(new ToolKeyTipProvider(gauge, 0)));
			Assert.NotEqual(Point.Empty, tip.Location);
		}

		[Fact]
		public void MenuControl_KeepsTheMenuSize_AndMakesItsElementOnce()
		{
			UltraRadialMenu menu = Menu(new RadialMenuTool("Root"));
			UltraRadialMenuControl control = (UltraRadialMenuControl)menu.RadialMenuForm;

			// The control ignores the size it is given and keeps MenuSettings.Size.
			control.Size = new Size(50, 60);
			Assert.Equal(new Size(200, 200), control.Size);
			menu.MenuSettings.Size = new Size(120, 140);
			// After MenuSettings.Size changes, any bounds call leaves the control at the new size.
			control.SetBounds(0, 0, 10, 10);
			Assert.Equal(new Size(120, 140), control.Size);

			// The element is created on first access and then reused.
			Assert.Same(control.UIElement, control.UIElement);
			Assert.Same(control, control.UIElement.Control);
			Assert.Same(menu, control.RadialMenu);
		}

		[Fact]
		public void MenuMetrics_CenterButtonFitsARotatedImage_InTheMiddle()
		{
			GraphicsPathMenuMetrics metrics = Metrics(8);

			Assert.Equal(new RectangleF(0, 0, 200, 200), metrics.OuterRect);
			Assert.Equal(new RectangleF(20, 20, 160, 160), metrics.InnerRect);
			// The diagonal of the 20 by 20 image, 20·√2 ≈ 28.28, lets the image turn without
			// clipping. Adding 12 gives about 40.28.
			Assert.Equal(20 * (float)Math.Sqrt(2) + 12, metrics.CenterButtonSize.Width, 3);
			RectangleF button = metrics.CenterButtonRect;
			Assert.Equal(100, button.X + button.Width / 2, 3);
			Assert.Equal(new PointF(100, 100), metrics.CenterPoint);
		}

		[Fact]
		public void MenuMetrics_AThickRingCollapsesTheInnerRectToTheCenter()
		{
			// A 150 pixel ring is thicker than the 100 pixel radius, so the inner rect shrinks to
			// zero size at the centre.
			Assert.Equal(new RectangleF(100, 100, 0, 0), Metrics(8, 150).InnerRect);
		}

		[Fact]
		public void MenuMetrics_ASettingsChangeDropsTheCachedGeometry()
		{
			MenuSettings settings = new MenuSettings();
			settings.WedgeCount = 8;
			GraphicsPathMenuMetrics metrics = settings.Metrics;
			var wedge = metrics.GetWedgeMetrics(new WedgeSpanInfo(1, 1));
			// 360 / 8 gives 45 degrees. Asking again for the same span returns the cached wedge
			// object.
			Assert.Equal(45, metrics.SweepofSingleWedgeInDegrees);
			Assert.Same(wedge, metrics.GetWedgeMetrics(new WedgeSpanInfo(1, 1)));

			// A settings change drops the cache, so the sweep becomes 360 / 4 = 90 and a new wedge
			// object is built.
			settings.WedgeCount = 4;
			Assert.Equal(90, metrics.SweepofSingleWedgeInDegrees);
			Assert.NotSame(wedge, metrics.GetWedgeMetrics(new WedgeSpanInfo(1, 1)));
			// The dropped wedge is detached from its metrics.
			Assert.Null(wedge.MenuMetrics);
		}

		[Fact]
		public void WedgeMetrics_AnglesFollowIndexSpanRotationAndSpacing()
		{
			MenuSettings settings = new MenuSettings();
			settings.WedgeCount = 8;
			settings.RotationAsPercentageOfWedge = 0.5f;
			settings.WedgeSpacingInDegrees = 4;
			var wedge = settings.Metrics.GetWedgeMetrics(new WedgeSpanInfo(2, 2));

			// 8 wedges sweep 45 degrees each, and a rotation of 0.5 wedge adds 22.5. Wedge index 2
			// then starts at -90 + 22.5 + 2·45 = 22.5 and spans two wedges, 90 degrees.
			Assert.Equal(-90 + 22.5f + 90, wedge.StartingAngleInDegrees);
			Assert.Equal(90, wedge.SweepInDegrees);
			Assert.Equal(112.5f, wedge.EndingAngleInDegrees);
			// The 4 degree spacing is split into 2 degrees per side, giving 22.5 + 2 = 24.5 to
			// 112.5 - 2 = 110.5.
			Assert.Equal(24.5f, wedge.StartingAngleInsideMarginsInDegrees);
			Assert.Equal(24.5f + 86, wedge.EndingAngleInsideMarginsInDegrees);
		}

		[Fact]
		public void WedgeMetrics_CenterAngle_IsTheMidpointOnACircle_AndOfWideSweeps()
		{
			GraphicsPathMenuMetrics metrics = Metrics(4);
			// Wedge 0 of 4 runs from -90 to 0 degrees, so its middle is -45.
			Assert.Equal(-45, metrics.GetWedgeMetrics(new WedgeSpanInfo(0, 1)).GetCenterAngleInDegrees(), 3);
			// A three-wedge span runs from -90 to 180 degrees, so its middle is 45.
			Assert.Equal(45, metrics.GetWedgeMetrics(new WedgeSpanInfo(0, 3)).GetCenterAngleInDegrees(), 3);
		}

		[Fact]
		public void WedgeMetrics_AFullCircleWedgeIsTheWholeEllipse()
		{
			GraphicsPathMenuMetrics metrics = Metrics(1);
			RectangleF bounds = metrics.GetWedgeMetrics(new WedgeSpanInfo(0, 1)).GetWedgeRect(WedgeParts.Wedge);
			// A single wedge is the full circle, so its bounds take the whole 200 pixel width.
			Assert.Equal(200, bounds.Width, 0);

			RectangleF quarter = Metrics(4).GetWedgeMetrics(new WedgeSpanInfo(1, 1)).GetWedgeRect(WedgeParts.Wedge);
			// Quarter 1 runs from the right edge to the bottom, so its bounds begin at the centre
			// (100, 100).
			Assert.Equal(100, quarter.Left, 0);
			Assert.Equal(100, quarter.Top, 0);
		}

		[Fact]
		public void NumericGauge_MapsValuesToAnglesAndBack()
		{
			// Five ticks across the full 360 degree span give four 90 degree segments of 40 units
			// each.
			var wedge = Metrics(4).GetWedgeMetrics(new WedgeSpanInfo(0, 4), new[] { 0, 40, 80, 120, 160 });
			var gauge = wedge.NumericGaugeMetrics;
			float quarter = (float)(Math.PI / 2);
			float start = wedge.StartingAngleInRadians;

			// 40 is the second tick, one segment past the start.
			Assert.Equal(start + quarter, gauge.GetAngleInRadiansFromValue(40).Value, 4);
			// 50 is a quarter of the way from 40 to 80, so it sits at 1.25 segments.
			Assert.Equal(start + quarter * 1.25f, gauge.GetAngleInRadiansFromValue(50).Value, 4);
			// 500 lies beyond the last tick, so there is no angle.
			Assert.Null(gauge.GetAngleInRadiansFromValue(500));
			// A quarter of the first segment is 0 + 40 / 4 = 10.
			Assert.Equal(10, gauge.GetValueFromAngle(start + quarter / 4));
			// A quarter into the third segment is 80 + 40 / 4 = 90.
			Assert.Equal(90, gauge.GetValueFromAngle(start + quarter * 2.25f));
		}

		[Fact]
		public void NumericGauge_NeedsTwoTicks_AndNoTicksMeansNoGauge()
		{
			GraphicsPathMenuMetrics metrics = Metrics(4);
			// A single tick spans nothing, so even its own value has no angle.
			Assert.Null(metrics.GetWedgeMetrics(new WedgeSpanInfo(0, 1), new[] { 5 }).NumericGaugeMetrics.GetAngleInRadiansFromValue(5));
			// A wedge built without ticks has no gauge metrics at all.
			Assert.Null(metrics.GetWedgeMetrics(new WedgeSpanInfo(1, 1)).NumericGaugeMetrics);
		}
	}
}
