/*
 * Tests FormTreeFilterSamples, a form whose check boxes attach draw and creation filters to
 * several UltraTree controls and whose tabs switch between samples. The form-level tests set check
 * boxes and tabs, then read back each tree's DrawFilter or CreationFilter, the description label,
 * or the tree's rendered pixels and UI elements. The filter-level tests call the
 * IUIElementDrawFilter and IUIElementCreationFilter members directly on small element trees built
 * by hand, so each filter's rule can be checked without a live control. The last tests run the
 * creation filters on the form's own trees and check the resulting layout.
 */
using System;
using System.Drawing;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using FilterSamples;
using Infragistics.Samples.CreationFilters;
using Infragistics.Samples.DrawFilters;
using Infragistics.Win;
using Infragistics.Win.UltraWinTabControl;
using Infragistics.Win.UltraWinTree;
using Xunit;

// The filters' own rules are tested on elements made here; the last test runs the creation
// filters on the form's trees.
public class FormTreeFilterSamplesTests : IDisposable
{
    private readonly FormTreeFilterSamples form = new FormTreeFilterSamples();

    public FormTreeFilterSamplesTests()
    {
        // Visual cues are turned off before the form is shown.
        form.ShowVisualCues = false;
        form.Show();
        Application.DoEvents();
    }

    public void Dispose()
    {
        // Every other open form is closed before the main form. The list is copied first so
        // closing does not change the collection being enumerated.
        foreach (Form f in Application.OpenForms.Cast<Form>().Where(f => f != form).ToList())
            f.Close();
        form.Close();
    }

    T Find<T>(string name) where T : Control
    {
        // Searches nested controls as well, and throws unless exactly one control has the name.
        return (T)form.Controls.Find(name, true).Single();
    }

    /// <summary>
    /// A minimal concrete UIElement. It serves as a root or parent in the hand-built trees, and as
    /// an element type that no filter recognises.
    /// </summary>
    sealed class Element : UIElement
    {
        public Element(UIElement parent) : base(parent) { }
    }

    [Fact]
    public void Load_FillsTheBasicTreeAndDescribesIt()
    {
        var tree = Find<UltraTree>("treeDrawBasic");
        // Each node's text starts with a marker word in capitals, which the colour filter acts on.
        Assert.Equal(new[] { "COOL B.B. king", "COOL Roy Orbison", "WAYCOOL Wilson Pickett", "WAYCOOL Van Morrison" }, tree.Nodes.Cast<UltraTreeNode>().Select(n => n.Text).ToArray());
        Assert.Equal(FilterSamples.Properties.Resources.DrawBasicLabel, Find<Label>("lblDraw").Text);
    }

    [Fact]
    public void DrawFilterCheckBoxes_SetAndClearTheTreesDrawFilters()
    {
        Find<CheckBox>("checkBoxCustomColorNodeTextDrawFilter").Checked = true;
        Assert.IsType<CustomColorNodeTextDrawFilter>(Find<UltraTree>("treeDrawBasic").DrawFilter);
        Find<CheckBox>("checkBoxCustomColorNodeTextDrawFilter").Checked = false;
        // Unchecking a box removes the filter entirely, leaving null rather than a disabled
        // filter.
        Assert.Null(Find<UltraTree>("treeDrawBasic").DrawFilter);
        Find<CheckBox>("checkBoxRemoveFocusRect").Checked = true;
        Assert.IsType<RemoveFocusRectangleDrawFilter>(Find<UltraTree>("treeRemoveFocusRect").DrawFilter);
    }

    [Fact]
    public void CustomColorFilter_DrawsTheWordsInTheirColoursInPlaceOfTheText()
    {
        var tree = Find<UltraTree>("treeDrawBasic");
        Find<CheckBox>("checkBoxCustomColorNodeTextDrawFilter").Checked = true;
        int blue = 0, red = 0, dark = 0;
        using (var bitmap = new Bitmap(tree.Width, tree.Height))
        {
            tree.DrawToBitmap(bitmap, new Rectangle(Point.Empty, tree.Size));
            // Each pixel goes into only the first class it matches. Blue means strong blue with
            // weak red and green, red the reverse, and dark means all three channels below 100.
            for (int y = 0; y < bitmap.Height; y++)
                for (int x = 0; x < bitmap.Width; x++)
                {
                    Color c = bitmap.GetPixel(x, y);
                    if (c.B > 150 && c.R < 100 && c.G < 100) blue++;
                    else if (c.R > 150 && c.G < 100 && c.B < 100) red++;
                    else if (c.R < 100 && c.G < 100 && c.B < 100) dark++;
                }
        }
        // Blue and red counts above 20 show that coloured text was drawn. The message reports both
        // counts if the check fails.
        Assert.True(blue > 20 && red > 20, blue + " blue, " + red + " red");
        // No dark pixels means none of the default dark node text was left on the tree.
        Assert.Equal(0, dark);
    }

    [Fact]
    public void CreationFilterCheckBoxes_SetTheTreesCreationFilters()
    {
        Find<CheckBox>("checkBoxNoVerticalScrollbarCreationFilter").Checked = true;
        Assert.IsType<NoVerticalScrollbarCreationFilter>(Find<UltraTree>("treeCreationBasic").CreationFilter);
        Find<CheckBox>("checkBoxSmallIndentCreationFilter").Checked = true;
        Assert.IsType<SmallIndentCreationFilter>(Find<UltraTree>("treeCreationSmallIndent").CreationFilter);
        Find<CheckBox>("checkBoxSmallIndentCreationFilter").Checked = false;
        Assert.Null(Find<UltraTree>("treeCreationSmallIndent").CreationFilter);
    }

    [Fact]
    public void ChangingTabs_ClearsTheLeftSamplesFilterAndDescribesTheNewOne()
    {
        Find<CheckBox>("checkBoxCustomColorNodeTextDrawFilter").Checked = true;
        var draw = Find<UltraTabControl>("tabControlDraw");
        // Leaving the basic tab must clear its filter and uncheck its box, not just hide them.
        draw.SelectedTab = draw.Tabs["drawRemoveFocusRect"];
        Assert.Null(Find<UltraTree>("treeDrawBasic").DrawFilter);
        Assert.False(Find<CheckBox>("checkBoxCustomColorNodeTextDrawFilter").Checked);
        Assert.Equal(FilterSamples.Properties.Resources.DrawRemoveFocusRectLabel, Find<Label>("lblDraw").Text);
    }

    [Fact]
    public void VisualCuesCheckBoxes_AreKeptTogether()
    {
        Find<CheckBox>("checkBoxShowVisualCuesDraw").Checked = false;
        // Each visual-cues box drives the form's ShowVisualCues, and that value is copied back to
        // the other box.
        Assert.False(form.ShowVisualCues);
        Assert.False(Find<CheckBox>("checkBoxShowVisualCuesCreation").Checked);
        Find<CheckBox>("checkBoxShowVisualCuesCreation").Checked = true;
        Assert.True(form.ShowVisualCues);
        Assert.True(Find<CheckBox>("checkBoxShowVisualCuesDraw").Checked);
    }

    [Fact]
    public void Filters_PickTheirElementsAndPhases()
    {
        // The filter is given a space as the separator, plus a blue and a red colour.
        IUIElementDrawFilter colors = new CustomColorNodeTextDrawFilter(new[] { ' ' }, Color.Blue, Color.Red);
        var text = new UIElementDrawParams { Element = new NodeTextUIElement(null) };
        var other = new UIElementDrawParams { Element = new Element(null) };
        Assert.Equal(DrawPhase.BeforeDrawForeground, colors.GetPhasesToFilter(ref text));
        // Only node text elements ask for the foreground phase. Any other element asks for no
        // phases, so it is drawn as usual.
        Assert.Equal(DrawPhase.None, colors.GetPhasesToFilter(ref other));
        IUIElementDrawFilter focus = new RemoveFocusRectangleDrawFilter();
        Assert.Equal(DrawPhase.BeforeDrawFocus, focus.GetPhasesToFilter(ref other));
        // The focus filter asks for the focus phase on any element. Returning true from
        // DrawElement marks that phase as handled, so the default focus rectangle is not drawn.
        Assert.True(focus.DrawElement(DrawPhase.BeforeDrawFocus, ref other));
    }

    [Fact]
    public void NoVerticalScrollbarFilter_RemovesTheVerticalScrollbarAndIntersection()
    {
        // The root is 200 by 100, and the horizontal scrollbar starts at width 180, leaving room
        // for a vertical bar.
        var root = new Element(null) { Rect = new Rectangle(0, 0, 200, 100) };
        var vertical = new VerticalScrollbarUIElement(root);
        var corner = new ScrollbarIntersectionUIElement(root);
        var horizontal = new HorizontalScrollbarUIElement(root) { Rect = new Rectangle(0, 80, 180, 20) };
        root.ChildElements.Add(vertical);
        root.ChildElements.Add(corner);
        root.ChildElements.Add(horizontal);
        IUIElementCreationFilter filter = new NoVerticalScrollbarCreationFilter();
        // The filter is called on each child in turn, as the control would do before creating that
        // child's own elements.
        filter.BeforeCreateChildElements(vertical);
        filter.BeforeCreateChildElements(corner);
        filter.BeforeCreateChildElements(horizontal);
        Assert.Equal(new UIElement[] { horizontal }, root.ChildElements.Cast<UIElement>().ToArray());
        // After the filter runs, the horizontal bar is widened to the root's full inner width,
        // taking over the space the vertical bar and the corner used.
        Assert.Equal(root.RectInsideBorders.Width, horizontal.Rect.Width);
    }

    [Fact]
    public void SmallIndentFilter_RemovesConnectorsAndMovesTheNodeLeft()
    {
        var node = new Element(null);
        var preNode = new PreNodeAreaUIElement(node) { Rect = new Rectangle(40, 10, 20, 18) };
        var selectable = new NodeSelectableAreaUIElement(node, null) { Rect = new Rectangle(60, 10, 100, 18) };
        var connector = new NodeConnectorUIElement(node);
        node.ChildElements.Add(preNode);
        node.ChildElements.Add(selectable);
        node.ChildElements.Add(connector);
        IUIElementCreationFilter filter = new SmallIndentCreationFilter();
        // The connector is removed before it creates its children. The pre-node area is removed
        // after its children are created.
        filter.BeforeCreateChildElements(connector);
        filter.AfterCreateChildElements(preNode);
        // The selectable area moves from X 60 to 45, which is 5 pixels right of the pre-node
        // area's left edge at 40.
        Assert.Equal(45, selectable.Rect.X);
        Assert.Equal(new UIElement[] { selectable }, node.ChildElements.Cast<UIElement>().ToArray());
    }

    [Fact]
    public void CreationFilters_TakeTheScrollbarAndTheExpansionAreasOutOfTheTrees()
    {
        var tabs = Find<UltraTabControl>("tabControlCreation");
        tabs.SelectedTab = tabs.Tabs["creationBasic"];
        var basic = Find<UltraTree>("treeCreationBasic");
        Assert.NotNull(basic.UIElement.GetDescendant(typeof(VerticalScrollbarUIElement)));
        Find<CheckBox>("checkBoxNoVerticalScrollbarCreationFilter").Checked = true;
        Assert.Null(basic.UIElement.GetDescendant(typeof(VerticalScrollbarUIElement)));
        // With no scrollbar, the node client area spans the tree's whole client width.
        Assert.Equal(basic.ClientSize.Width, basic.UIElement.GetDescendant(typeof(NodeClientAreaUIElement)).Rect.Width);

        tabs.SelectedTab = tabs.Tabs["creationSmallIndent"];
        var tree = Find<UltraTree>("treeCreationSmallIndent");
        Assert.NotNull(tree.UIElement.GetDescendant(typeof(PreNodeAreaUIElement)));
        Find<CheckBox>("checkBoxSmallIndentCreationFilter").Checked = true;
        Assert.Null(tree.UIElement.GetDescendant(typeof(PreNodeAreaUIElement)));
    }

    [Fact]
    public void SmallIndentFilter_PutsTheNodesOfEveryLevelFivePixelsIn()
    {
        var tabs = Find<UltraTabControl>("tabControlCreation");
        tabs.SelectedTab = tabs.Tabs["creationSmallIndent"];
        var tree = Find<UltraTree>("treeCreationSmallIndent");
        Find<CheckBox>("checkBoxSmallIndentCreationFilter").Checked = true;
        var rows = tree.UIElement.GetDescendant(typeof(NodeClientAreaUIElement)).ChildElements.Cast<UIElement>().ToList();
        // The rows must include a level-3 node, so the check below covers deep levels and not only
        // roots.
        Assert.Contains(rows, r => ((UltraTreeNode)r.GetContext(typeof(UltraTreeNode))).Level == 3);
        // Every row's selectable area starts at X 5, whatever the level, which confirms that
        // indentation by level has been removed.
        Assert.All(rows, r => Assert.Equal(5, r.GetDescendant(typeof(NodeSelectableAreaUIElement)).Rect.X));
    }
}
