/*
 * Tests pieces of the grid layout and its helpers directly: header edit-mode events, unscaled
 * element sizes, the two layout type converters, the row comparer, the in-operator filter cache,
 * and the glyphs drawn by ScaledImageDrawingHelper. Several tests set members such as
 * editorWantedLastKeyDown or the layout's grid field directly to reach a state. The drawing tests
 * render into small fresh bitmaps and check single pixels, comparing colours through ToArgb and
 * transparency through an alpha of 0. BoundGrid supplies a two-level parent/child grid for the
 * comparer tests.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.ComponentModel.Design.Serialization;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using Infragistics.Win;
using Infragistics.Win.UltraWinGrid;
using Xunit;

// The library keeps process-wide state that tests change for a while (DPI awareness and screen
// DPI, the exception manager's hooks), so the test classes of this assembly run one at a time.
[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace Infragistics.Stubs.Tests
{
	// 308_InfragisticsWin: the grid layout's own piece (header edit end, sizes, type converters,
	// row comparer), the "in" filter cache and the scaled glyph drawing.
	public class GridLayoutTests
	{
		/// <summary>
		/// Child rows of the bound grid. Name identifies them in sorted output.
		/// </summary>
		public class Child
		{
			public string Name { get; set; }
		}

		public class Parent
		{
			public string Name { get; set; }
			/// <summary>
			/// A list-valued property, which gives each parent row a child rows collection in the
			/// grid.
			/// </summary>
			public List<Child> Children { get; set; }
		}

		/// <summary>
		/// An empty drop-down subclass, so that a layout can be given an owner that is not an
		/// UltraGrid.
		/// </summary>
		private class DropDown : UltraDropDownBase
		{
		}

		private static UltraGrid BoundGrid()
		{
			UltraGrid grid = new UltraGrid();
			// Parent A has children a1 and a2, and parent B has b1.
			grid.DataSource = new BindingList<Parent>
			{
				new Parent { Name = "A", Children = new List<Child> { new Child { Name = "a1" }, new Child { Name = "a2" } } },
				new Parent { Name = "B", Children = new List<Child> { new Child { Name = "b1" } } },
			};
			return grid;
		}

		private static List<UltraGridRow> ChildRows(UltraGridRow row)
		{
			// The first child rows collection, which holds the rows of the Children band.
			return row.ChildRowsCollections.First().ToList();
		}

		[Fact]
		public void EndingAHeaderEditRaisesAfterHeaderExitEditModeWithTheHeader()
		{
			UltraGrid grid = new UltraGrid();
			UltraGridLayout layout = grid.DisplayLayout;
			HeaderBase header = layout.Bands[0].Columns.Add("Units").Header;
			layout.ActiveHeader = header;
			// Set beforehand so the test can see the exit handler clear it.
			grid.editorWantedLastKeyDown = true;
			List<HeaderBase> raised = new List<HeaderBase>();
			grid.AfterHeaderExitEditMode += (sender, e) => raised.Add(e.Header);

			// Called directly with no sender. The layout raises AfterHeaderExitEditMode with its
			// ActiveHeader.
			layout.EmbeddableEditor_AfterHeaderExitEditModeEventHandler(null, EventArgs.Empty);

			Assert.Equal(new[] { header }, raised);
			Assert.False(grid.editorWantedLastKeyDown);
		}

		[Fact]
		public void EndingAnEditWithoutAnActiveHeaderRaisesNothing()
		{
			UltraGrid grid = new UltraGrid();
			int raised = 0;
			grid.AfterHeaderExitEditMode += (sender, e) => raised++;

			// With no ActiveHeader there is no header to report, so no event is raised.
			grid.DisplayLayout.OnHeaderEditorAfterExitEditMode(null, EventArgs.Empty);

			Assert.Equal(0, raised);
		}

		[Fact]
		public void EditorHandlersAreMadeOnceSoUnsubscribingMatches()
		{
			UltraGridLayout layout = new UltraGrid().DisplayLayout;

			// Each property returns the same delegate on every read, so a handler removed with -=
			// matches the one that was added.
			Assert.Same(layout.EmbeddableEditor_BeforeHeaderEnterEditModeEventHandler, layout.EmbeddableEditor_BeforeHeaderEnterEditModeEventHandler);
			Assert.Same(layout.EmbeddableEditor_AfterHeaderEnterEditModeEventHandler, layout.EmbeddableEditor_AfterHeaderEnterEditModeEventHandler);
			Assert.Same(layout.EmbeddableEditor_BeforeHeaderExitEditModeEventHandler, layout.EmbeddableEditor_BeforeHeaderExitEditModeEventHandler);
			Assert.Same(layout.EmbeddableEditor_BeforeHeaderDropDownEventHandler, layout.EmbeddableEditor_BeforeHeaderDropDownEventHandler);
			Assert.Same(layout.EmbeddableEditor_AfterHeaderCloseupEventHandler, layout.EmbeddableEditor_AfterHeaderCloseupEventHandler);
			Assert.Same(layout.EmbeddableEditor_HeaderSelectionChangedEventHandler, layout.EmbeddableEditor_HeaderSelectionChangedEventHandler);
		}

		[Fact]
		public void ElementSizesAreTheUnscaledValuesAt96Dpi()
		{
			// At 96 DPI the sizes are unscaled, so these are the base pixel values.
			UltraGridLayout layout = new UltraGrid().DisplayLayout;

			Assert.Equal(new Size(12, 12), layout.ADDROW_INDICATOR_SIZE);
			Assert.Equal(16, layout.DATA_ERROR_ICON_DEFAULT_WIDTH);
			Assert.Equal(9, layout.EXPANSION_INDICATOR_WIDTH);
			Assert.Equal(19, layout.PRE_ROW_SELECTOR_WIDTH);
			Assert.Equal(13, layout.SORT_INDICATOR_ELEMENT_HEIGHT);
		}

		[Fact]
		public void LayoutConverterDescribesAKeyedLayoutByItsKeyConstructor()
		{
			UltraGridLayout.LayoutTypeConverter converter = new UltraGridLayout.LayoutTypeConverter();

			// A keyed layout converts to a descriptor of the constructor that takes the key, and
			// an unkeyed one to the parameterless constructor. Invoking the descriptor rebuilds
			// the key.
			InstanceDescriptor keyed = (InstanceDescriptor)converter.ConvertTo(null, null, new UltraGridLayout("Saved"), typeof(InstanceDescriptor));
			InstanceDescriptor plain = (InstanceDescriptor)converter.ConvertTo(null, null, new UltraGridLayout(), typeof(InstanceDescriptor));

			Assert.True(converter.CanConvertTo(null, typeof(InstanceDescriptor)));
			Assert.Equal(new object[] { "Saved" }, keyed.Arguments.Cast<object>().ToArray());
			Assert.Equal("Saved", ((UltraGridLayout)keyed.Invoke()).Key);
			Assert.Empty(plain.Arguments);
		}

		[Fact]
		public void LayoutConverterNeedsADestinationType()
		{
			// A null destination type throws ArgumentNullException before any conversion.
			Assert.Throws<ArgumentNullException>(() => new UltraGridLayout.LayoutTypeConverter().ConvertTo(null, null, new UltraGridLayout(), null));
		}

		[Fact]
		public void DisplayLayoutConverterHidesGridOnlyPropertiesOfADropDownsLayout()
		{
			UltraGridLayout.DisplayLayoutTypeConverter converter = new UltraGridLayout.DisplayLayoutTypeConverter();
			UltraGridLayout gridLayout = new UltraGrid().DisplayLayout;
			UltraGridLayout dropDownLayout = new UltraGridLayout();
			// Assigning the owner field directly makes this layout belong to a drop-down.
			dropDownLayout.grid = new DropDown();

			List<string> forGrid = converter.GetProperties(null, gridLayout, null).Cast<PropertyDescriptor>().Select(p => p.DisplayName).ToList();
			List<string> forDropDown = converter.GetProperties(null, dropDownLayout, null).Cast<PropertyDescriptor>().Select(p => p.DisplayName).ToList();

			// Grid-only properties such as ViewStyleBand, MaxColScrollRegions and Key are removed
			// for a drop-down's layout, while shared ones such as Bands stay.
			Assert.Contains("ViewStyleBand", forGrid);
			Assert.Contains("MaxColScrollRegions", forGrid);
			Assert.DoesNotContain("ViewStyleBand", forDropDown);
			Assert.DoesNotContain("MaxColScrollRegions", forDropDown);
			Assert.DoesNotContain("Key", forDropDown);
			Assert.Contains("Bands", forDropDown);
		}

		[Fact]
		public void ListIndexComparerOrdersRowsByTheirParentsFirst()
		{
			UltraGrid grid = BoundGrid();
			UltraGridRow a = grid.Rows[0];
			UltraGridRow b = grid.Rows[1];
			UltraGridRow a2 = ChildRows(a)[1];
			UltraGridRow b1 = ChildRows(b)[0];
			UltraGridLayout.ListIndexComparer comparer = new UltraGridLayout.ListIndexComparer();

			// The rows are listed out of order on purpose. Sorting compares the parents' list
			// indexes first, then each row's own index, giving a1, a2, b1.
			List<UltraGridRow> rows = new List<UltraGridRow> { b1, a2, ChildRows(a)[0] };
			rows.Sort(comparer);

			Assert.Equal(new[] { "a1", "a2", "b1" }, rows.Select(r => ((Child)r.ListObject).Name));
			// Top-level rows compare by list index: A at 0 comes before B at 1.
			Assert.Equal(-1, comparer.Compare(a, b));
			Assert.Equal(1, comparer.Compare(b, a));
		}

		[Fact]
		public void ListIndexComparerCallsANullRowLessEitherWay()
		{
			UltraGridRow row = BoundGrid().Rows[0];
			UltraGridLayout.ListIndexComparer comparer = new UltraGridLayout.ListIndexComparer();

			// The comparer returns -1 whichever side the null is on.
			Assert.Equal(-1, comparer.Compare(row, null));
			Assert.Equal(-1, comparer.Compare(null, row));
		}

		[Fact]
		public void InOperatorCacheIsValidOnlyForTheSameValueObjectCaseAndType()
		{
			UltraGridColumn column = new UltraGrid().DisplayLayout.Bands[0].Columns.Add("City");
			column.DataType = typeof(string);
			FilterCondition condition = new FilterCondition(column, null);
			string value = "Oslo,Rome";
			// Built for this exact string object, the true flag, and the column's string type. A
			// change in any of the three makes IsValid false.
			InOperatorCache cache = new InOperatorCache(condition, value, new[] { "Oslo", "Rome" }, true);

			Assert.True(cache.IsValid(value, true, typeof(string)));
			// A copy with the same characters is a different object and fails the check, because
			// the value is compared by reference.
			Assert.False(cache.IsValid(new string(value.ToCharArray()), true, typeof(string)));
			Assert.False(cache.IsValid(value, false, typeof(string)));
			Assert.False(cache.IsValid(value, true, typeof(int)));
		}

		[Fact]
		public void InOperatorCacheKeepsTheTypeItWasBuiltFor()
		{
			UltraGridColumn column = new UltraGrid().DisplayLayout.Bands[0].Columns.Add("Qty");
			column.DataType = typeof(string);
			string value = "1,2";
			InOperatorCache cache = new InOperatorCache(new FilterCondition(column, null), value, new[] { "1", "2" }, false);

			// Changing the column's DataType after building leaves the cache's own type unchanged.
			// It still answers true only for string.
			column.DataType = typeof(int);

			Assert.True(cache.IsValid(value, false, typeof(string)));
			Assert.False(cache.IsValid(value, false, typeof(int)));
		}

		[Fact]
		public void InOperatorCacheMatchesThroughItsOneOperand()
		{
			FilterCondition condition = new FilterCondition(new UltraGrid().DisplayLayout.Bands[0].Columns.Add("City"), null);
			// Matching uses the listed values, not the value string "x". IsMatch runs through one
			// InOperand, which the cache keeps and reuses.
			InOperatorCache cache = new InOperatorCache(condition, "x", new[] { "Oslo", "Rome" }, false);
			InOperand operand = cache.CachedInOperand;

			Assert.True(cache.IsMatch("Rome", condition));
			Assert.False(cache.IsMatch("Paris", condition));
			Assert.Same(operand, cache.CachedInOperand);
		}

		[Fact]
		public void DataErrorImageIsARedCircleWithAWhiteMark()
		{
			using (Control control = new Control())
			using (Bitmap image = (Bitmap)ScaledImageDrawingHelper.DrawDataErrorImage(control))
			{
				Assert.Equal(new Size(12, 12), image.Size);
				// The checked pixels are one on the white mark, one on the red body, and a
				// transparent corner outside the circle.
				Assert.Equal(Color.White.ToArgb(), image.GetPixel(5, 3).ToArgb());
				Assert.Equal(Color.Red.ToArgb(), image.GetPixel(2, 6).ToArgb());
				Assert.Equal(0, image.GetPixel(0, 0).A);
			}
		}

		[Fact]
		public void ExplorerBarIndicatorIsTwoBlackArrowsOnTheKeyColour()
		{
			using (Control control = new Control())
			using (Bitmap image = (Bitmap)ScaledImageDrawingHelper.DrawExplorerBarExpandionIndicator(control))
			{
				Assert.Equal(new Size(7, 10), image.Size);
				// The background is filled with the key colour 192,192,192, and the two arrows
				// pass through column 3 at rows 3 and 7.
				Assert.Equal(Color.FromArgb(192, 192, 192).ToArgb(), image.GetPixel(0, 0).ToArgb());
				Assert.Equal(Color.Black.ToArgb(), image.GetPixel(3, 3).ToArgb());
				Assert.Equal(Color.Black.ToArgb(), image.GetPixel(3, 7).ToArgb());
			}
		}

		[Fact]
		public void RowIndicatorsAreDrawnInRed()
		{
			using (Bitmap active = new Bitmap(12, 12))
			using (Bitmap addNew = new Bitmap(12, 12))
			using (Bitmap changed = new Bitmap(12, 12))
			{
				// Each indicator is drawn into a fresh, transparent 12 by 12 bitmap, so alpha 0 at
				// a corner shows the glyph left it untouched.
				using (Graphics g = Graphics.FromImage(active))
					ScaledImageDrawingHelper.DrawActiveRowIndicator(g, active.Size);
				using (Graphics g = Graphics.FromImage(addNew))
					ScaledImageDrawingHelper.DrawAddnewRowIndicator(g, addNew.Size);
				using (Graphics g = Graphics.FromImage(changed))
					ScaledImageDrawingHelper.DrawDataChangedIndicator(g, changed.Size);

				Assert.Equal(Color.Red.ToArgb(), active.GetPixel(5, 5).ToArgb());
				Assert.Equal(0, active.GetPixel(0, 0).A);
				Assert.Equal(Color.Red.ToArgb(), addNew.GetPixel(2, 6).ToArgb());
				Assert.Equal(Color.Red.ToArgb(), addNew.GetPixel(6, 2).ToArgb());
				// Scans all 144 pixels, because only the presence of red is checked, not the
				// glyph's shape.
				Assert.Contains(Enumerable.Range(0, 144).Select(i => changed.GetPixel(i % 12, i / 12)), p => p.ToArgb() == Color.Red.ToArgb());
			}
		}

		[Fact]
		public void ImageRectIsTheCentredSquareLessButtonPadding()
		{
			UltraGridLayout layout = new UltraGrid().DisplayLayout;
			// A 30 by 20 rectangle at (10, 20). The image square takes the smaller side, 20,
			// centred horizontally at x = 10 + (30 − 20) / 2 = 15.
			UIElementDrawParams drawParams = new UIElementDrawParams { ElementDrawingRect = new Rectangle(10, 20, 30, 20) };

			// With padding, the square shrinks by 2 on each side: x = 15 + 2 = 17, y = 20 + 2 =
			// 22, and the side is 20 − 4 = 16.
			Rectangle padded = ScaledImageDrawingHelper.GetImageRectForElement(ref drawParams, layout);
			Rectangle unpadded = ScaledImageDrawingHelper.GetImageRectForElement(ref drawParams, layout, false);

			// 20 less 2 of padding and a one-pixel border on each side.
			Assert.Equal(new Rectangle(17, 22, 16, 16), padded);
			Assert.Equal(new Rectangle(15, 20, 20, 20), unpadded);
		}

		[Fact]
		public void SortIndicatorPointsUpWhenAscending()
		{
			using (Bitmap up = new Bitmap(9, 9))
			using (Bitmap down = new Bitmap(9, 9))
			{
				Draw(up, (ref UIElementDrawParams p) => ScaledImageDrawingHelper.DrawSortIndicator(ref p, true, new Rectangle(0, 0, 9, 9), Color.Blue));
				Draw(down, (ref UIElementDrawParams p) => ScaledImageDrawingHelper.DrawSortIndicator(ref p, false, new Rectangle(0, 0, 9, 9), Color.Blue));

				// Ascending puts the tip at the top centre (4, 0) and leaves the corners empty.
				// Descending puts the wide edge on top, so (0, 0) is coloured and the tip is at
				// (4, 8).
				Assert.Equal(Color.Blue.ToArgb(), up.GetPixel(4, 0).ToArgb());
				Assert.Equal(0, up.GetPixel(0, 0).A);
				Assert.Equal(Color.Blue.ToArgb(), down.GetPixel(0, 0).ToArgb());
				Assert.Equal(Color.Blue.ToArgb(), down.GetPixel(4, 8).ToArgb());
			}
		}

		[Fact]
		public void FilterIconIsFilledOnlyWhenAFilterIsOn()
		{
			using (Bitmap filled = new Bitmap(12, 12))
			using (Bitmap empty = new Bitmap(12, 12))
			{
				Draw(filled, (ref UIElementDrawParams p) => ScaledImageDrawingHelper.DrawFilterIcon(ref p, true, new Rectangle(0, 0, 12, 12), Color.Black));
				Draw(empty, (ref UIElementDrawParams p) => ScaledImageDrawingHelper.DrawFilterIcon(ref p, false, new Rectangle(0, 0, 12, 12), Color.Black));

				// An active filter fills the funnel with 0,0,240 rather than the passed colour. An
				// inactive one leaves the inside transparent but still draws the black outline at
				// (0, 0).
				Assert.Equal(Color.FromArgb(0, 0, 240).ToArgb(), filled.GetPixel(5, 2).ToArgb());
				Assert.Equal(0, empty.GetPixel(5, 2).A);
				Assert.Equal(Color.Black.ToArgb(), empty.GetPixel(0, 0).ToArgb());
			}
		}

		[Fact]
		public void SwapDropDownAndSummaryAndFixedHeaderGlyphsDrawInTheColour()
		{
			using (Bitmap swap = new Bitmap(13, 13))
			using (Bitmap fixedHeader = new Bitmap(13, 13))
			using (Bitmap summary = new Bitmap(13, 13))
			{
				Draw(swap, (ref UIElementDrawParams p) => ScaledImageDrawingHelper.DrawSwapDropdown(ref p, new Rectangle(0, 0, 13, 13), Color.Green));
				Draw(fixedHeader, (ref UIElementDrawParams p) => ScaledImageDrawingHelper.DrawFixedHeaderIndicator(ref p, true, new Rectangle(0, 0, 13, 13), Color.Green));
				Draw(summary, (ref UIElementDrawParams p) => ScaledImageDrawingHelper.DrawRowSummaryIcon(ref p, new Rectangle(0, 0, 13, 13), Color.Green));

				Assert.Equal(Color.Green.ToArgb(), swap.GetPixel(6, 6).ToArgb());
				Assert.Equal(0, swap.GetPixel(0, 0).A);
				Assert.Equal(Color.Green.ToArgb(), fixedHeader.GetPixel(6, 10).ToArgb());
				// Only checks that some non-transparent pixel has a green component, because the
				// summary glyph's shape is not asserted.
				Assert.Contains(Enumerable.Range(0, 169).Select(i => summary.GetPixel(i % 13, i / 13)), p => p.A > 0 && p.G > 0);
			}
		}

		/// <summary>
		/// A custom delegate is needed because the drawing methods take UIElementDrawParams by ref,
		/// which Action&lt;T&gt; cannot express.
		/// </summary>
		private delegate void DrawCall(ref UIElementDrawParams drawParams);

		private static void Draw(Bitmap bitmap, DrawCall draw)
		{
			using (Graphics g = Graphics.FromImage(bitmap))
			{
				// Only Graphics is set, because each glyph method receives its rectangle and
				// colour as arguments.
				UIElementDrawParams drawParams = new UIElementDrawParams { Graphics = g };
				draw(ref drawParams);
			}
		}
	}
}
