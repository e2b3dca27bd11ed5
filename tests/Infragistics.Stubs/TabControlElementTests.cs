/*
 * Lays out a tab control element over a 300 by 200 rectangle and checks the child elements it
 * builds: page and tab areas for the default style, ear marks for note-page styles, and nothing
 * for a wizard or a disposed control. Probe subclasses the element only to reach the protected
 * OnPreMouseDown, and LaidOut sets the rectangle before VerifyChildElements fills ChildElements.
 */
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using Infragistics.Win;
using Infragistics.Win.UltraWinTabControl;
using Infragistics.Win.UltraWinTabs;
using Xunit;

namespace Infragistics.Stubs.Tests
{
	// 316_InfragisticsWinUltraWinTabContro: the tab control's element lays out its page area, tab
	// area and note-page ears by style and tab orientation.
	public class TabControlElementTests
	{
		private class Probe : UltraTabControlUIElement
		{
			public Probe(UltraTabControlBase tabControl) : base(tabControl)
			{
			}

			public bool PreMouseDown(MouseMessageInfo msgInfo)
			{
				// msgInfo is passed by ref, so any change the method makes stays in this local
				// copy.
				return this.OnPreMouseDown(ref msgInfo);
			}
		}

		private static UltraTabControl TabControl(UltraTabControlStyle style, int tabs)
		{
			UltraTabControl tabControl = new UltraTabControl { Style = style, Size = new Size(300, 200) };
			tabControl.Tabs.AddRange(Enumerable.Range(0, tabs).Select(i => new UltraTab { Key = "t" + i, Text = "Tab " + i }).ToArray());
			return tabControl;
		}

		private static Probe LaidOut(UltraTabControl tabControl)
		{
			// The rectangle matches the control's size, so the expected rectangles read as control
			// coordinates.
			Probe element = new Probe(tabControl) { Rect = new Rectangle(0, 0, 300, 200) };
			element.VerifyChildElements();
			return element;
		}

		[Fact]
		public void PageAreaSitsUnderTopTabsOverlappingTheirStripByItsBorder()
		{
			UltraTabControlUIElement element = LaidOut(TabControl(UltraTabControlStyle.Default, 2));

			Assert.IsType<TabPageAreaUIElement>(element.ChildElements[0]);
			// The tab strip is 22 high and the page starts at y 21, sharing one border row with
			// it: 21 + 179 = 200.
			Assert.Equal(new Rectangle(0, 21, 300, 179), element.ChildElements[0].Rect);
			Assert.IsType<TabAreaUIElement>(element.ChildElements[1]);
			Assert.Equal(new Rectangle(0, 0, 300, 22), element.ChildElements[1].Rect);
		}

		[Fact]
		public void PageAreaMakesRoomForBottomAndLeftTabs()
		{
			UltraTabControl bottom = TabControl(UltraTabControlStyle.Default, 1);
			bottom.TabOrientation = TabOrientation.BottomLeft;
			// The page is placed from TabHeaderAreaRect: a strip starting at y 178 leaves a page
			// 179 high, overlapping the strip by one pixel.
			bottom.TabHeaderAreaRect = new Rectangle(0, 178, 300, 22);
			UltraTabControl left = TabControl(UltraTabControlStyle.Default, 1);
			left.TabOrientation = TabOrientation.LeftTop;
			left.TabHeaderAreaRect = new Rectangle(0, 0, 60, 200);

			Assert.Equal(new Rectangle(0, 0, 300, 179), LaidOut(bottom).ChildElements[0].Rect);
			// Tabs 60 wide on the left give a page from x 59, again one pixel over the strip: 59 +
			// 241 = 300.
			Assert.Equal(new Rectangle(59, 0, 241, 200), LaidOut(left).ChildElements[0].Rect);
		}

		[Fact]
		public void WithoutVisibleTabsThePageAreaFillsTheControl()
		{
			UltraTabControl tabControl = TabControl(UltraTabControlStyle.Default, 1);
			tabControl.Tabs[0].Visible = false;

			// With its only tab hidden there is no tab area, so the page takes the whole
			// rectangle.
			Assert.Equal(new Rectangle(0, 0, 300, 200), LaidOut(tabControl).ChildElements[0].Rect);
		}

		[Fact]
		public void NotePageShowsEarsTowardsTheTabsBeforeAndAfterTheSelectedOne()
		{
			UltraTabControl tabControl = TabControl(UltraTabControlStyle.NotePage, 3);

			// The middle tab has neighbours on both sides and gets two ears; the first and last
			// tabs get one each, towards their single neighbour.
			tabControl.SelectedTab = tabControl.Tabs[1];
			NotePageEarMarkUIElement[] middle = LaidOut(tabControl).ChildElements.Cast<NotePageEarMarkUIElement>().ToArray();
			tabControl.SelectedTab = tabControl.Tabs[0];
			NotePageEarMarkUIElement[] first = LaidOut(tabControl).ChildElements.Cast<NotePageEarMarkUIElement>().ToArray();
			tabControl.SelectedTab = tabControl.Tabs[2];
			NotePageEarMarkUIElement[] last = LaidOut(tabControl).ChildElements.Cast<NotePageEarMarkUIElement>().ToArray();

			// Inside a one-pixel raised border; the ear images are 10 by 10.
			Assert.Equal(new[] { new Rectangle(1, 1, 10, 10), new Rectangle(289, 1, 10, 10) }, middle.Select(e => e.Rect));
			Assert.Same(tabControl.NotePageEarMarkTopLeft, middle[0].Image);
			Assert.False(first.Single().IsLeft);
			Assert.True(last.Single().IsLeft);
		}

		[Fact]
		public void RightToLeftSwapsTheEarImages()
		{
			UltraTabControl tabControl = TabControl(UltraTabControlStyle.NotePageFlat, 3);
			tabControl.RightToLeft = RightToLeft.Yes;
			tabControl.SelectedTab = tabControl.Tabs[1];

			// Child 0 is the left ear; under right-to-left it shows the top-right image.
			NotePageEarMarkUIElement leftEar = (NotePageEarMarkUIElement)LaidOut(tabControl).ChildElements[0];

			Assert.Same(tabControl.NotePageEarMarkTopRight, leftEar.Image);
		}

		[Fact]
		public void WizardAtRunTimeAndADisposedControlLayOutNothing()
		{
			UltraTabControl disposed = TabControl(UltraTabControlStyle.Default, 1);
			disposed.Dispose();

			Assert.Equal(0, LaidOut(TabControl(UltraTabControlStyle.Wizard, 2)).ChildElements.Count);
			Assert.Equal(0, LaidOut(disposed).ChildElements.Count);
		}

		[Fact]
		public void BorderFollowsTheStyle()
		{
			// No tabs are needed, because only the style decides the border.
			Assert.Equal(UIElementBorderStyle.Raised, new UltraTabControlUIElement(TabControl(UltraTabControlStyle.NotePage, 0)).BorderStyle);
			Assert.Equal(UIElementBorderStyle.Solid, new UltraTabControlUIElement(TabControl(UltraTabControlStyle.VisualStudio2005, 0)).BorderStyle);
			Assert.Equal(UIElementBorderStyle.None, new UltraTabControlUIElement(TabControl(UltraTabControlStyle.NotePageFlat, 0)).BorderStyle);
		}

		[Fact]
		public void PressingATabOfAControlThatCannotTakeFocusIsSwallowed()
		{
			UltraTabControl tabControl = TabControl(UltraTabControlStyle.Default, 2);
			Probe element = LaidOut(tabControl);
			// Child 1 is the tab area; giving it a tab as context makes a press at (10, 5), inside
			// the 22-high strip, land on that tab.
			element.ChildElements[1].PrimaryContext = tabControl.Tabs[1];

			// A left press on the tab of this unshown control is swallowed (true); a right press,
			// or a press at y 100 in the page area, passes through (false).
			Assert.True(element.PreMouseDown(new MouseMessageInfo { X = 10, Y = 5, Buttons = MouseButtons.Left }));
			Assert.False(element.PreMouseDown(new MouseMessageInfo { X = 10, Y = 5, Buttons = MouseButtons.Right }));
			Assert.False(element.PreMouseDown(new MouseMessageInfo { X = 10, Y = 100, Buttons = MouseButtons.Left }));
		}
	}
}
