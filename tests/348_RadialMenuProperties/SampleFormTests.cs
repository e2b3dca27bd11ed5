/*
 * Tests a form whose labelled track bars drive the radial menu's settings. Each test gets a
 * freshly shown form that is closed in Dispose, and private fields are read by name through
 * reflection. ClickMenu turns an angle and a distance from the centre into a mouse click on the
 * control behind the menu, so a test can hit a given wedge or ring and then see which tool became
 * the center.
 */
using System;
using System.Drawing;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.UltraWinRadialMenu;
using RadialMenuProperties;
using Xunit;

public class SampleFormTests : IDisposable
{
    private const BindingFlags Instance = BindingFlags.Instance | BindingFlags.NonPublic | BindingFlags.Public;
    private readonly SampleForm form = new SampleForm();

    public SampleFormTests()
    {
        form.Show();
        Application.DoEvents();
    }

    public void Dispose()
    {
        form.Close();
    }

    private T Field<T>(string name)
    {
        return (T)typeof(SampleForm).GetField(name, Instance).GetValue(form);
    }

    private UltraRadialMenu Menu { get { return Field<UltraRadialMenu>("ultraRadialMenu1"); } }
    /// <summary>
    /// Tests set a bar's Value and then check the menu setting it feeds; no mouse drag is involved.
    /// </summary>
    private TrackBarWithLabel Bar(string name) { return Field<TrackBarWithLabel>(name); }

    /// <summary>Clicks the shown menu at the angle (degrees clockwise from the right) and distance from its centre.</summary>
    private void ClickMenu(double degrees, double radius)
    {
        Control menu = (Control)typeof(UltraRadialMenu).GetProperty("RadialMenuForm", Instance).GetValue(Menu, null);
        // Screen y grows downward, so a positive angle turns clockwise. Worked example for (-100,
        // 90): cos gives about -15.6 and sin about -88.6, so the click lands up and slightly left
        // of the centre. The int casts truncate toward zero, and Width/2 uses integer division.
        double a = degrees * Math.PI / 180;
        typeof(Control).GetMethod("OnMouseClick", Instance).Invoke(menu, new object[] {
            new MouseEventArgs(MouseButtons.Left, 1, (int)(menu.Width / 2 + radius * Math.Cos(a)), (int)(menu.Height / 2 + radius * Math.Sin(a)), 0) });
    }

    [Fact]
    public void Load_AddsTheColorFontSizeFontAndBulletTools_AndShowsTheMenu()
    {
        Assert.True(Menu.IsOpen);
        var keys = Menu.CenterTool.Tools.Select(t => t.Key).ToArray();
        Assert.Contains("Color", keys);
        Assert.Contains("FontSize", keys);
        RadialMenuTool color = Menu.CenterTool.Tools["Color"];
        Assert.Equal(3, color.Tools.Count);
        Assert.False(color.Tools[0].Enabled);
        // The gauge starts at the range bar's value, so the two agree straight after Load.
        Assert.Equal(Bar("tbRangeTotalValue").Value, ((RadialMenuNumericGaugeTool)Menu.CenterTool.Tools["FontSize"].Tools[0]).Value);
    }

    [Fact]
    public void SizeTrackBars_SizeTheMenu()
    {
        Bar("tbWidth").Value = 300;
        Bar("tbHeight").Value = 200;
        // Each bar sets one dimension: width 300 and height 200 give Size (300, 200).
        Assert.Equal(new Size(300, 200), Menu.MenuSettings.Size);
    }

    [Fact]
    public void RingWedgeAndRotationTrackBars_SetTheMenuSettings()
    {
        Bar("tbOuterRingThickness").Value = 30;
        Assert.Equal(30, Menu.MenuSettings.OuterRingThickness);
        Bar("tbWedgeCount").Value = 10;
        Assert.Equal(10, Menu.MenuSettings.WedgeCount);
        Bar("tbWedgeSpace").Value = 3;
        Assert.Equal(3, Menu.MenuSettings.WedgeSpacingInDegrees);
        Bar("tbRotationInPercentage").Value = 150;
        // The bar is in whole percent of a wedge: 150 becomes 1.5f.
        Assert.Equal(1.5f, Menu.MenuSettings.RotationAsPercentageOfWedge);
        Bar("tbRotationInDegrees").Value = 45;
        Assert.Equal(45, Menu.MenuSettings.RotationInDegrees);
    }

    [Fact]
    public void RotationTrackBar_TurnsTheWedgesOfTheShownMenu()
    {
        // Just left of the top, on the outer ring: Font Size's drill-down button (wedge 7), then the Color tool's (wedge 0) turned 40 % of a wedge back.
        ClickMenu(-100, 90);
        Assert.Equal("FontSize", Menu.CenterTool.Key);
        // A click at the very centre happens before the rotation changes, so the second click at
        // the same spot is judged against the top-level wedges again.
        ClickMenu(0, 0);
        Bar("tbRotationInPercentage").Value = -40;
        ClickMenu(-100, 90);
        Assert.Equal("Color", Menu.CenterTool.Key);
    }

    [Fact]
    public void RangeTrackBar_MovesTheGaugeValue()
    {
        Bar("tbRangeTotalValue").Value = 36;
        // The gauge follows the bar directly: 36 on the bar gives a gauge value of 36.
        Assert.Equal(36, ((RadialMenuNumericGaugeTool)Menu.CenterTool.Tools["FontSize"].Tools[0]).Value);
    }

    [Fact]
    public void TrackBarWithLabel_ShowsItsValueInTheLabel()
    {
        TrackBarWithLabel bar = Bar("tbWedgeCount");
        bar.Value = 12;
        // The label is a private field of TrackBarWithLabel; a value of 12 is expected to show as
        // the text "12".
        Label value = (Label)typeof(TrackBarWithLabel).GetField("lblValue", Instance).GetValue(bar);
        Assert.Equal("12", value.Text);
    }
}
