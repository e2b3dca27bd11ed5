/*
 * Tests how the option set lays out its items inside its size and how arrow keys move the checked
 * item. The Set helper builds a control with a given size and vertical and horizontal item
 * spacing, then adds string items. The layout facts read GetItemBounds and compare edges against
 * the spacing. The key fact calls the non-public OnKeyDown by reflection and counts ValueChanged
 * events.
 */
using System.Drawing;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.UltraWinEditors;
using Xunit;

namespace Infragistics.Stubs.Tests
{
	// The option set stand-in: how its items are laid out in its box, and the arrow keys.
	public class OptionSetTests
	{
		private static UltraOptionSet Set(Size size, int spacingVertical, int spacingHorizontal, params string[] items)
		{
			UltraOptionSet set = new UltraOptionSet { Size = size, ItemSpacingVertical = spacingVertical, ItemSpacingHorizontal = spacingHorizontal };
			foreach (string item in items)
				set.Items.Add(item);
			return set;
		}

		[Fact]
		public void ItemsWhoseLinesAndSpacingFitTheBox_StandTopToBottomInsideIt()
		{
			// 111's auto-complete modes: five items 9 pixels apart in a box 116 pixels high.
			using (UltraOptionSet set = Set(new Size(256, 116), 9, 0, "Default", "None", "Append", "Suggest", "AppendSuggest"))
			{
				// Each item's top sits exactly the vertical spacing below the previous bottom,
				// e.g. item 1 starts 9 pixels under item 0, and the last item still ends within
				// the 116-pixel height.
				for (int i = 1; i < 5; i++)
					Assert.Equal(set.GetItemBounds(i - 1).Bottom + 9, set.GetItemBounds(i).Top);
				Assert.True(set.GetItemBounds(4).Bottom <= 116);
			}
		}

		[Fact]
		public void ItemsThatDontFitTopToBottom_StandInColumnsSideBySide()
		{
			// 107's Left/Right/Default in a box 30 pixels high, with a 10 point font.
			using (UltraOptionSet set = Set(new Size(216, 30), 4, 20, "Left", "Right", "Default"))
			{
				// Bounds are read only after the font change, so the layout they show must reflect
				// the 10 point font.
				set.Font = new Font(FontFamily.GenericSansSerif, 10);
				Rectangle left = set.GetItemBounds(0), right = set.GetItemBounds(1), other = set.GetItemBounds(2);
				// A shared top means the items stand in one row, each starting 20 pixels, the
				// horizontal spacing, right of the previous one, and the last ends within the
				// 216-pixel width.
				Assert.Equal(left.Top, right.Top);
				Assert.Equal(left.Right + 20, right.Left);
				Assert.Equal(right.Right + 20, other.Left);
				Assert.True(other.Right <= 216);
			}
		}

		[Fact]
		public void ArrowKeys_CheckTheNextOrPreviousItem_AndRaiseValueChanged()
		{
			using (UltraOptionSet set = Set(new Size(100, 60), 0, 0, "One", "Two", "Three"))
			{
				int changes = 0;
				set.ValueChanged += (sender, e) => changes++;
				// OnKeyDown is not public, so reflection calls it as a key press would reach it.
				MethodInfo keyDown = typeof(UltraOptionSet).GetMethod("OnKeyDown", BindingFlags.Instance | BindingFlags.NonPublic);
				// With nothing checked, Down checks the first item.
				keyDown.Invoke(set, new object[] { new KeyEventArgs(Keys.Down) });
				Assert.Equal(0, set.CheckedIndex);
				keyDown.Invoke(set, new object[] { new KeyEventArgs(Keys.Right) });
				keyDown.Invoke(set, new object[] { new KeyEventArgs(Keys.Down) });
				keyDown.Invoke(set, new object[] { new KeyEventArgs(Keys.Down) });
				// Value reads back the checked item's text.
				Assert.Equal("Three", set.Value);
				keyDown.Invoke(set, new object[] { new KeyEventArgs(Keys.Up) });
				Assert.Equal("Two", set.Value);
				// Five key presses yield four ValueChanged events, so at least one press changes
				// nothing.
				Assert.Equal(4, changes);
			}
		}
	}
}
