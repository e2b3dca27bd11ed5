/*
 * Exercises the list view's resolved settings, item navigation, column dragging, element layout
 * and editor owners. Two fixtures serve most tests: DetailsView, a 400x200 details list with Size
 * and Date sub-item columns, and IconsView, an icon grid three items wide. Most tests change one
 * setting or the View and read SettingsResolved or ItemSettingsResolved, so each assertion shows
 * which wins among the column, the view setting and the default. Layout and navigation numbers
 * follow from the sizes: a 200-pixel main column, 100-pixel sub-item columns, 20-pixel headers and
 * 18-pixel detail rows.
 */
using System;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using Infragistics.Win;
using Infragistics.Win.Notifications;
using Infragistics.Win.UltraWinListView;
using Infragistics.Win.UltraWinMaskedEdit;
using Xunit;

namespace Infragistics.Stubs.Tests
{
	// 310_InfragisticsWinUltraWinListView: the list view's column and item settings resolution, item
	// navigation, column dragging, header and item container layout, and the editor owners.
	public class ListViewTests
	{
		/// <summary>
		/// Lets tests hand an item to the editor owners' mouse handlers as owner context without a
		/// real element; the first base argument is left null.
		/// </summary>
		private class EditElement : EmbeddableUIElementBase
		{
			public EditElement(object ownerContext) : base(null, ownerContext)
			{
			}
		}

		/// <summary>
		/// Item i gets Size i * 10 and a Date of d followed by i, so item 0 holds 0 and d0.
		/// </summary>
		private static UltraListView DetailsView(int items)
		{
			UltraListView listView = new UltraListView { View = UltraListViewStyle.Details, Size = new Size(400, 200) };
			listView.SubItemColumns.Add("Size");
			listView.SubItemColumns.Add("Date");
			for (int i = 0; i < items; i++)
				listView.Items.Add(new UltraListViewItem("item" + i, new object[] { i * 10, "d" + i }));
			return listView;
		}

		// 3 items a row: an 80x40 item with the default 10 pixel spacing takes 100x60 of 300x200.
		private static UltraListView IconsView(int items)
		{
			UltraListView listView = new UltraListView { View = UltraListViewStyle.Icons };
			listView.ViewSettingsIcons.ItemSize = new Size(80, 40);
			listView.Metrics.ItemViewableAreaSize = new Size(300, 200);
			for (int i = 0; i < items; i++)
				listView.Items.Add(new UltraListViewItem("item" + i, null));
			return listView;
		}

		[Fact]
		public void ColumnMovingFollowsTheColumnThenTheControlOnlyInDetails()
		{
			UltraListView listView = DetailsView(0);
			UltraListViewSubItemColumn size = listView.SubItemColumns["Size"];
			listView.ViewSettingsDetails.AllowColumnMoving = false;

			// The column's True or False overrides AllowColumnMoving either way. Outside Details,
			// here Icons, moving is off even with the column set to True.
			Assert.False(size.SettingsResolved.AllowMoving);
			size.AllowMoving = DefaultableBoolean.True;
			Assert.True(size.SettingsResolved.AllowMoving);
			listView.View = UltraListViewStyle.Icons;
			Assert.False(size.SettingsResolved.AllowMoving);
			listView.View = UltraListViewStyle.Details;
			size.AllowMoving = DefaultableBoolean.False;
			listView.ViewSettingsDetails.AllowColumnMoving = true;
			Assert.False(size.SettingsResolved.AllowMoving);
		}

		[Fact]
		public void ColumnWidthsDefaultPerColumnKindAndListViewUsesTheListWidth()
		{
			UltraListView listView = DetailsView(0);
			UltraListViewSubItemColumn size = listView.SubItemColumns["Size"];

			// The defaults are 200 for the main column and 100 for sub-item columns.
			Assert.Equal(200, listView.MainColumn.SettingsResolved.Width);
			Assert.Equal(100, size.SettingsResolved.Width);
			size.Width = 3;
			// A width of 3 is raised to a floor of 10.
			Assert.Equal(10, size.SettingsResolved.Width);

			listView.View = UltraListViewStyle.List;
			// In List view the column takes the list's column width and ignores its own 3: 200 by
			// default, 150 when ColumnWidth is -1, and 120 when set to 120.
			Assert.Equal(200, size.SettingsResolved.Width);
			listView.ViewSettingsList.ColumnWidth = -1;
			Assert.Equal(150, size.SettingsResolved.Width);
			listView.ViewSettingsList.ColumnWidth = 120;
			Assert.Equal(120, size.SettingsResolved.Width);
		}

		[Fact]
		public void ColumnTextFallsBackToTheKeyAndNullTextToTheViewsSetting()
		{
			UltraListView listView = DetailsView(0);
			UltraListViewSubItemColumn size = listView.SubItemColumns["Size"];
			listView.ViewSettingsDetails.NullText = "(none)";
			listView.ViewSettingsTiles.NullText = "-";

			// With no Text set, the column shows its key.
			Assert.Equal("Size", size.SettingsResolved.Text);
			Assert.Equal("(none)", size.SettingsResolved.NullText);
			size.NullText = "n/a";
			Assert.Equal("n/a", size.SettingsResolved.NullText);
			// An empty NullText on the column counts as unset, so the view's NullText applies.
			// Icons has none set and gives empty.
			size.NullText = string.Empty;
			listView.View = UltraListViewStyle.Tiles;
			Assert.Equal("-", size.SettingsResolved.NullText);
			listView.View = UltraListViewStyle.Icons;
			Assert.Equal(string.Empty, size.SettingsResolved.NullText);
		}

		[Fact]
		public void SubItemColumnsAreVisibleByTheViewsDefaultUnlessSet()
		{
			UltraListView listView = DetailsView(0);
			UltraListViewSubItemColumn size = listView.SubItemColumns["Size"];
			listView.ViewSettingsDetails.SubItemColumnsVisibleByDefault = false;

			// The main column stays visible although sub-item columns default to hidden.
			Assert.True(listView.MainColumn.SettingsResolved.Visible);
			Assert.False(size.SettingsResolved.Visible);
			size.VisibleInDetailsView = DefaultableBoolean.True;
			Assert.True(size.SettingsResolved.Visible);
			// Each view reads its own flag: Tiles uses VisibleInTilesView, and List shows the
			// column whatever the Details and Tiles flags say.
			listView.View = UltraListViewStyle.Tiles;
			size.VisibleInTilesView = DefaultableBoolean.False;
			Assert.False(size.SettingsResolved.Visible);
			listView.View = UltraListViewStyle.List;
			Assert.True(size.SettingsResolved.Visible);
		}

		[Fact]
		public void SubItemTipsShowIfNeededUnlessHiddenAndNeverForTheMainColumn()
		{
			UltraListView listView = DetailsView(0);
			UltraListViewSubItemColumn size = listView.SubItemColumns["Size"];

			// The main column resolves to Hide even while sub-item columns default to
			// ShowIfNeeded.
			Assert.Equal(SubItemTipStyle.Hide, listView.MainColumn.SettingsResolved.SubItemTipStyle);
			Assert.Equal(SubItemTipStyle.ShowIfNeeded, size.SettingsResolved.SubItemTipStyle);
			listView.ViewSettingsDetails.SubItemTipStyle = SubItemTipStyle.Hide;
			Assert.Equal(SubItemTipStyle.Hide, size.SettingsResolved.SubItemTipStyle);
		}

		[Fact]
		public void IdealHeaderWidthAddsTheSortIndicatorOnlyForASortedColumn()
		{
			UltraListView listView = DetailsView(0);
			UltraListViewSubItemColumn size = listView.SubItemColumns["Size"];
			int unsorted = size.SettingsResolved.IdealHeaderWidth;

			size.Sorting = Sorting.Ascending;

			// An 8 pixel arrow with 3 pixels of padding each side.
			Assert.Equal(unsorted + 14, size.SettingsResolved.IdealHeaderWidth);
			// A column not added to any list view has an ideal header width of 0.
			Assert.Equal(0, new UltraListViewSubItemColumn("loose").SettingsResolved.IdealHeaderWidth);
		}

		[Fact]
		public void ColumnEditorIsItsOwnElseTheComponentsElseTheControls()
		{
			UltraListView listView = DetailsView(0);
			UltraListViewSubItemColumn size = listView.SubItemColumns["Size"];
			EditorWithCombo own = new EditorWithCombo();

			// With no editor of its own, the column still resolves one from its list view; a loose
			// column has nothing to fall back on.
			Assert.NotNull(size.SettingsResolved.Editor);
			size.Editor = own;
			Assert.Same(own, size.SettingsResolved.Editor);
			Assert.Null(new UltraListViewSubItemColumn("loose").SettingsResolved.Editor);
		}

		[Fact]
		public void ItemsFlowLeftToRightWhenGroupsAreShown()
		{
			UltraListView listView = IconsView(0);
			listView.ViewSettingsIcons.Alignment = ItemAlignment.TopToBottom;
			listView.ShowGroups = false;
			listView.Groups.Add("group", "Group");

			Assert.Equal(ItemAlignment.TopToBottom, listView.ItemSettingsResolved.Alignment);
			// Shown groups force LeftToRight over the Icons setting while ShowGroups is true.
			listView.ShowGroups = true;
			Assert.Equal(ItemAlignment.LeftToRight, listView.ItemSettingsResolved.Alignment);
			listView.ShowGroups = false;
			listView.View = UltraListViewStyle.Details;
			Assert.Equal(ItemAlignment.TopToBottom, listView.ItemSettingsResolved.Alignment);
		}

		[Fact]
		public void ImageSizeZeroMeansDefaultOnlyInIconicViews()
		{
			UltraListView listView = IconsView(0);
			listView.ViewSettingsIcons.ImageSize = Size.Empty;
			listView.ViewSettingsDetails.ImageSize = Size.Empty;

			// In Icons an empty size falls back to 16x16. Details keeps it empty, yet a negative
			// width there still takes the 16 default while the 24 stands.
			Assert.Equal(new Size(16, 16), listView.ItemSettingsResolved.ImageSize);
			listView.View = UltraListViewStyle.Details;
			Assert.Equal(Size.Empty, listView.ItemSettingsResolved.ImageSize);
			listView.ViewSettingsDetails.ImageSize = new Size(-1, 24);
			Assert.Equal(new Size(16, 24), listView.ItemSettingsResolved.ImageSize);
		}

		[Fact]
		public void SpacingFallsBackPerDimensionAndOnlyIconicViewsHaveIt()
		{
			UltraListView listView = IconsView(0);
			listView.ViewSettingsIcons.Spacing = new Size(0, 8);

			// The zero width falls back to 10 while 8 stands. The spacing counts on both sides of
			// the item: 80 + 2 * 10 = 100 and 40 + 2 * 8 = 56.
			Assert.Equal(new Size(10, 8), listView.ItemSettingsResolved.Spacing);
			Assert.Equal(new Size(100, 56), listView.ItemSettingsResolved.GetItemSizeIconic(false));
			listView.View = UltraListViewStyle.List;
			Assert.Equal(Size.Empty, listView.ItemSettingsResolved.Spacing);
		}

		[Fact]
		public void EditingNeedsAllowEditAndAnEnabledItem()
		{
			UltraListView listView = DetailsView(2);
			UltraListViewItem item = listView.Items[0];
			ItemSettingsResolved settings = listView.ItemSettingsResolved;

			// With AllowEdit unset, a check passing true fails while one passing false succeeds.
			// Once AllowEdit is True, a disabled item still cannot be edited.
			Assert.False(settings.CanEditItem(item, true));
			Assert.True(settings.CanEditItem(item, false));
			listView.ItemSettings.AllowEdit = DefaultableBoolean.True;
			Assert.True(settings.CanEditItem(item, true));
			item.Enabled = false;
			Assert.False(settings.CanEditItem(item, true));
		}

		[Fact]
		public void AnItemInADisabledGroupIsDisabled()
		{
			UltraListView listView = DetailsView(1);
			UltraListViewItem item = listView.Items[0];
			item.Group = listView.Groups.Add("G");

			Assert.True(listView.ItemSettingsResolved.IsEnabled(item));
			item.Group.Enabled = false;
			Assert.False(listView.ItemSettingsResolved.IsEnabled(item));
			// A null item counts as disabled.
			Assert.False(listView.ItemSettingsResolved.IsEnabled(null));
		}

		[Fact]
		public void LassoNeedsExtendedSelectionAndAMatchingButton()
		{
			UltraListView listView = DetailsView(0);
			listView.ItemSettings.LassoSelectMode = LassoSelectMode.RightMouseButton;

			Assert.True(listView.ItemSettingsResolved.IsLassoSelectSupported(MouseButtons.Right));
			Assert.False(listView.ItemSettingsResolved.IsLassoSelectSupported(MouseButtons.Left));
			// Any button set that includes the right button is enough.
			Assert.True(listView.ItemSettingsResolved.IsLassoSelectSupported(MouseButtons.Left | MouseButtons.Right));
		}

		[Fact]
		public void ViewDefaultsForTextPlacementLinesAndFullRowSelect()
		{
			UltraListView listView = IconsView(0);
			ItemSettingsResolved settings = listView.ItemSettingsResolved;

			// Icons default to text below, one line and no full-row select. Tiles put the text to
			// the right, and List selects the full row unless MultiColumn is on.
			Assert.Equal(TextAreaAlignment.Bottom, settings.TextAreaAlignment);
			Assert.Equal(1, settings.MaxLines);
			Assert.False(settings.FullRowSelect);
			listView.ViewSettingsIcons.MaxLines = 3;
			Assert.Equal(3, settings.MaxLines);
			listView.View = UltraListViewStyle.Tiles;
			Assert.Equal(TextAreaAlignment.Right, settings.TextAreaAlignment);
			listView.View = UltraListViewStyle.List;
			Assert.True(settings.FullRowSelect);
			listView.ViewSettingsList.MultiColumn = true;
			Assert.False(settings.FullRowSelect);
		}

		[Fact]
		public void DetailsNavigationGoesUpAndDownPastDisabledItemsButNotSideways()
		{
			UltraListView listView = DetailsView(4);
			listView.Items[1].Enabled = false;
			ItemNavigator navigator = new ItemNavigator(listView.Items[0]);

			// From item 0, moving down skips the disabled item 1 and reaches item 2. At the top
			// there is nothing above, and Details has nothing sideways.
			Assert.Same(listView.Items[2], navigator.ItemBelow);
			Assert.Null(navigator.ItemAbove);
			Assert.Null(navigator.ItemToTheRight);
			Assert.Same(listView.Items[0], navigator.FirstItem);
			Assert.Same(listView.Items[3], navigator.LastItem);
		}

		[Fact]
		public void IconNavigationMovesByRowsOfItems()
		{
			UltraListView listView = IconsView(8);
			ItemNavigator navigator = new ItemNavigator(listView.Items[1]);

			// With three items a row, item 1 is the middle of the top row: 4 is below it, 0 and 2
			// are beside it, and 2 ends the row. Eight items fill ceil(8 / 3) = 3 rows.
			Assert.Same(listView.Items[4], navigator.ItemBelow);
			Assert.Null(navigator.ItemAbove);
			Assert.Same(listView.Items[2], navigator.ItemToTheRight);
			Assert.Same(listView.Items[0], navigator.ItemToTheLeft);
			Assert.Equal(3, navigator.GetLogicalItemRowCount(null));
			Assert.Same(listView.Items[2], navigator.LastItemInSameIconRow);
		}

		[Fact]
		public void PagingMovesAWholePageOfRowsAndStopsAtTheEnds()
		{
			UltraListView listView = IconsView(20);

			// 200 / 60 gives 3 rows a page of 3 items each.
			Assert.Same(listView.Items[10], new ItemNavigator(listView.Items[1]).GetItemOnNextOrPreviousPage(NavigationDirection.Below));
			// Item 15 plus a page of nine is 24, past the last item, so paging stops at item 19.
			// Likewise item 4 minus nine stops at item 0.
			Assert.Same(listView.Items[19], new ItemNavigator(listView.Items[15]).GetItemOnNextOrPreviousPage(NavigationDirection.Below));
			Assert.Same(listView.Items[0], new ItemNavigator(listView.Items[4]).GetItemOnNextOrPreviousPage(NavigationDirection.Above));
		}

		[Fact]
		public void GroupFromPointFindsTheGroupAndItsTop()
		{
			UltraListView listView = IconsView(2);
			listView.ShowGroups = true;
			listView.Items[0].Group = listView.Groups.Add("A");
			listView.Items[1].Group = listView.Groups.Add("B");
			ItemNavigator navigator = new ItemNavigator(listView.Items[0]);
			int top;

			// Group B's top is at 100, so y 150 falls inside it, while y 250 lies past both groups
			// and finds none.
			Assert.Same(listView.Groups[1], navigator.GroupFromPoint(new Point(0, 150), out top));
			Assert.Equal(100, top);
			Assert.Null(navigator.GroupFromPoint(new Point(0, 250), out top));
		}

		[Fact]
		public void NavigatorNeedsAnItemInAListView()
		{
			// An item that was never added to a list view is refused.
			Assert.Throws<ArgumentNullException>(() => new ItemNavigator(new UltraListViewItem("loose", null)));
		}

		[Fact]
		public void DraggingAHeaderOntoAnotherMovesTheColumnAndRaisesColumnMoved()
		{
			UltraListView listView = DetailsView(0);
			UltraListViewSubItemColumn date = listView.SubItemColumns["Date"];
			UltraListViewColumnDragManager drag = listView.ColumnDragManager;
			ColumnMovedEventArgs moved = null;
			listView.ColumnMoved += (sender, e) => moved = e;
			listView.SelectionManager.SelectedColumn = date;

			// Headers: main 0-200, Size 200-300, Date 300-400.
			Assert.True(drag.StartColumnDrag(new Point(350, 5)));
			// The grab point is 50 pixels into the Date header, which starts at 300.
			Assert.Equal(50, drag.DragSourceColumnPixelDelta);
			// x 50 is over the main header, so Date is to drop before it.
			drag.OnColumnDragMove(new Point(50, 120));
			Assert.Same(listView.MainColumn, drag.DropTargetColumn);
			Assert.Equal(ColumnDragDirection.Before, drag.DragDirection);
			// Ending the drag moves Date to the front, raises ColumnMoved for it, and clears both
			// the drag and the selected column.
			drag.EndColumnDrag(false);

			Assert.Same(date, moved.Column);
			Assert.Equal(new UltraListViewColumnBase[] { date, listView.MainColumn, listView.SubItemColumns["Size"] }, listView.VisibleColumns.ToArray());
			Assert.False(drag.IsDragInProgress);
			Assert.Null(listView.SelectionManager.SelectedColumn);
		}

		[Fact]
		public void ACancelledColumnMovingStopsTheDrag()
		{
			UltraListView listView = DetailsView(0);
			listView.ColumnMoving += (sender, e) => e.Cancel = true;
			listView.SelectionManager.SelectedColumn = listView.SubItemColumns["Size"];

			// A cancelled ColumnMoving makes StartColumnDrag return false with no drag begun; 250
			// lies inside the Size header.
			Assert.False(listView.ColumnDragManager.StartColumnDrag(new Point(250, 5)));
			Assert.False(listView.ColumnDragManager.IsDragInProgress);
		}

		[Fact]
		public void HeaderAreaLaysOutVisibleColumnsThenAFiller()
		{
			UltraListView listView = DetailsView(0);
			listView.Size = new Size(500, 200);
			// Date is hidden, so after main (0-200) and Size (200-300) a header with no column
			// takes the 200 set as DummyColumnHeaderWidth, reaching 500.
			listView.SubItemColumns["Date"].VisibleInDetailsView = DefaultableBoolean.False;
			listView.Metrics.DummyColumnHeaderWidth = 200;

			UIElement area = listView.UIElement.GetDescendant(typeof(UltraListViewColumnHeaderAreaUIElement));
			UltraListViewColumnHeaderUIElement[] headers = area.ChildElements.Cast<UltraListViewColumnHeaderUIElement>().ToArray();

			Assert.Equal(new Rectangle(0, 0, 200, 20), headers[0].Rect);
			Assert.Same(listView.SubItemColumns["Size"], headers[1].Column);
			Assert.Equal(new Rectangle(200, 0, 100, 20), headers[1].Rect);
			Assert.Null(headers[2].Column);
			Assert.Equal(new Rectangle(300, 0, 200, 20), headers[2].Rect);
		}

		[Fact]
		public void HeadersScrolledOutOnTheLeftAreLeftOut()
		{
			UltraListView listView = DetailsView(0);
			// Scrolled 250 pixels right, the main header's 0-200 span lies wholly off the left
			// edge, so Size becomes the first child.
			listView.ScrollManager.ScrollPosition = new Point(250, 0);

			UIElement area = listView.UIElement.GetDescendant(typeof(UltraListViewColumnHeaderAreaUIElement));

			Assert.Same(listView.SubItemColumns["Size"], ((UltraListViewColumnHeaderUIElement)area.ChildElements[0]).Column);
		}

		[Fact]
		public void ScrolledHeadersMoveLeftByTheScroll()
		{
			UltraListView listView = DetailsView(0);
			listView.ScrollManager.ScrollPosition = new Point(250, 0);

			UIElement area = listView.UIElement.GetDescendant(typeof(UltraListViewColumnHeaderAreaUIElement));

			// Size spans 200-300, so moved left by 250 it starts at -50, partly hidden.
			Assert.Equal(-50, area.ChildElements[0].Rect.X);
		}

		[Fact]
		public void ItemContainerStacksItemsUnderTheHeaderAndDirtiesOnlyShownOnes()
		{
			UltraListView listView = DetailsView(3);
			UltraListViewItemContainerUIElement container = (UltraListViewItemContainerUIElement)listView.UIElement.GetDescendant(typeof(UltraListViewItemContainerUIElement));
			UltraListView other = DetailsView(1);

			// Rows are 18 pixels high and start below the 20-pixel header, so item 2 sits at 20 +
			// 2 * 18 = 56.
			Assert.Equal(new Rectangle(0, 20, 400, 18), listView.Items[0].UIElement.Rect);
			Assert.Equal(new Rectangle(0, 56, 400, 18), listView.Items[2].UIElement.Rect);
			// The method returns true for an item of this list and false for another list's item
			// or an empty array.
			Assert.True(container.DirtyAssociatedItemElements(new[] { listView.Items[1] }, false));
			Assert.False(container.DirtyAssociatedItemElements(new[] { other.Items[0] }, false));
			Assert.False(container.DirtyAssociatedItemElements(new UltraListViewItem[0], false));
		}

		[Fact]
		public void ItemEditorOwnerGivesTheItemsValueAndTheMainColumnsSettings()
		{
			UltraListView listView = DetailsView(1);
			UltraListViewItem item = listView.Items[0];
			ItemEditorOwner owner = new ItemEditorOwner(listView.ItemSettings);
			listView.MainColumn.NullText = "(empty)";
			string nullText;
			string mask;
			MaskMode dataMode, displayMode, clipMode;
			Size padding;

			// The value is the item's text and NullText comes from the main column. In Details the
			// editor is single-line with a null mask, no padding and the VisualStudio2005 style.
			Assert.Equal("item0", owner.GetValue(item));
			Assert.True(owner.GetNullText(item, out nullText));
			Assert.Equal("(empty)", nullText);
			Assert.False(owner.IsMultiLine(item));
			Assert.True(owner.GetMaskInfo(item, out mask, out dataMode, out displayMode, out clipMode));
			Assert.Null(mask);
			Assert.Equal(MaskMode.IncludeLiterals, displayMode);
			Assert.False(owner.GetPadding(item, out padding));
			Assert.Equal(EmbeddableElementDisplayStyle.VisualStudio2005, owner.GetDisplayStyle(item));
		}

		[Fact]
		public void IconicItemsGetTextPaddingAndMoreLines()
		{
			UltraListView listView = IconsView(1);
			listView.ViewSettingsIcons.MaxLines = 2;
			ItemEditorOwner owner = new ItemEditorOwner(listView.ItemSettings);
			Size padding;
			int maxLines;

			Assert.True(owner.GetPadding(listView.Items[0], out padding));
			// Icons view adds the iconic text padding and multi-line text up to the view's
			// MaxLines of 2.
			Assert.Equal(ItemMetrics.textAreaPaddingIconic, padding);
			Assert.True(owner.IsMultiLine(listView.Items[0]));
			Assert.True(owner.GetMaxLines(listView.Items[0], out maxLines));
			Assert.Equal(2, maxLines);
		}

		[Fact]
		public void ItemEditorMouseDownActivatesOnAButtonAndLeavesOtherButtonsToTheParent()
		{
			UltraListView listView = DetailsView(2);
			UltraListViewItem item = listView.Items[1];
			ItemEditorOwner owner = new ItemEditorOwner(listView.ItemSettings);
			EmbeddableMouseDownEventArgs right = new EmbeddableMouseDownEventArgs(EmbeddableClickEventArgs.EmbeddableElementType.Button, new MouseEventArgs(MouseButtons.Right, 1, 0, 0, 0));
			EmbeddableMouseDownEventArgs left = new EmbeddableMouseDownEventArgs(EmbeddableClickEventArgs.EmbeddableElementType.Button, new MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0));

			// A right press on a button element is passed to the parent and leaves the active item
			// unset, while a left press is consumed and activates the item.
			owner.OnEditorMouseDown(new EditElement(item), right);
			Assert.True(right.NotifyParentElement);
			Assert.Null(listView.ActiveItem);

			owner.OnEditorMouseDown(new EditElement(item), left);
			Assert.True(left.EatMessage);
			Assert.Same(item, listView.ActiveItem);
		}

		[Fact]
		public void ItemEditorMouseDownOffTheTextWaitsForMouseUpToEdit()
		{
			UltraListView listView = DetailsView(1);
			listView.ItemSettings.AllowEdit = DefaultableBoolean.True;
			ItemEditorOwner owner = new ItemEditorOwner(listView.ItemSettings);

			owner.OnEditorMouseDown(new EditElement(listView.Items[0]), new EmbeddableMouseDownEventArgs(EmbeddableClickEventArgs.EmbeddableElementType.Main, new MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)));

			// A left press on the Main part of an editable item sets the editor manager to enter
			// edit mode on the next mouse-up.
			Assert.True(listView.EmbeddableEditorManager.CanEnterEditModeOnNextMouseUp);
		}

		[Fact]
		public void SubItemOwnerReadsOnlyExistingSubItemsAndTheColumnsFormat()
		{
			UltraListView listView = DetailsView(1);
			UltraListViewSubItemColumn date = listView.SubItemColumns["Date"];
			UltraListViewItem loose = new UltraListViewItem("x", null);
			// The item added here has no sub-item values, so the Date owner reads null for it.
			listView.Items.Add(loose);
			SubItemEditorOwner owner = new SubItemEditorOwner(date);
			string format;
			IFormatProvider provider;

			Assert.Equal("d0", owner.GetValue(listView.Items[0]));
			Assert.Null(owner.GetValue(loose));
			// The format stays null until the column sets one.
			owner.GetFormatInfo(listView.Items[0], out format, out provider);
			Assert.Null(format);
			date.Format = "yyyy";
			owner.GetFormatInfo(listView.Items[0], out format, out provider);
			Assert.Equal("yyyy", format);
			// A column outside any list view still reports the loose item as enabled.
			Assert.True(new SubItemEditorOwner(new UltraListViewSubItemColumn("loose")).IsEnabled(loose));
		}

		[Fact]
		public void SubItemOwnerMouseDownOnTheValueActivatesTheItem()
		{
			UltraListView listView = DetailsView(1);
			SubItemEditorOwner owner = new SubItemEditorOwner(listView.SubItemColumns["Size"]);
			EmbeddableMouseDownEventArgs e = new EmbeddableMouseDownEventArgs(EmbeddableClickEventArgs.EmbeddableElementType.Main, new MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0));

			// On the Main part, a left press is consumed, still passed to the parent, and
			// activates the item.
			owner.OnEditorMouseDown(new EditElement(listView.Items[0]), e);

			Assert.True(e.EatMessage);
			Assert.True(e.NotifyParentElement);
			Assert.Same(listView.Items[0], listView.ActiveItem);
		}

		[Fact]
		public void NotificationBadgeGoesWhereTheViewShowsTheItem()
		{
			UltraListView listView = DetailsView(1);
			ItemNotificationBadgeSettingsResolved badge = new ItemNotificationBadgeSettingsResolved(listView.Items[0]);

			// The badge default follows the view: Image in Details, text and image in Tiles, and
			// text in List.
			Assert.Equal(DisplayArea.Image, badge.DefaultPreferredDisplayArea);
			listView.View = UltraListViewStyle.Tiles;
			Assert.Equal(DisplayArea.TextAndImage, badge.DefaultPreferredDisplayArea);
			listView.View = UltraListViewStyle.List;
			Assert.Equal(DisplayArea.Text, badge.DefaultPreferredDisplayArea);
		}

		[Fact]
		public void NotificationBadgeOfALooseItemKeepsWhatIsSet()
		{
			ItemNotificationBadgeSettingsResolved badge = new ItemNotificationBadgeSettingsResolved(new UltraListViewItem("loose", null));

			// With no list view to decide, the value that was set is kept.
			badge.DefaultPreferredDisplayArea = DisplayArea.Text;

			Assert.Equal(DisplayArea.Text, badge.DefaultPreferredDisplayArea);
		}
	}
}
